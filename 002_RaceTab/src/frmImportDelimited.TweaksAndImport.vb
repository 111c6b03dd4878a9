' Lets the user reshape loaded text in a grid and then imports it as rosters, entries, times,
' chips or results. Some edits change DelimitedFile.Lines directly. Others change grid cells and
' are written back with ParseTableToLines. Either way, ParseContents("") then rebuilds the grid
' from the lines. doImport maps column header text to column indexes, checks the required fields,
' then configures and runs an ImportTable. btnNext_ClickTile turns that table's per-category
' counts and errors into a report dialog. Option checkboxes save to Settings only once IsLoaded is
' true, and the ones that affect parsing also reparse.
Namespace RaceTab
Partial Public Class frmImportDelimited
    Inherits System.Windows.Forms.Form

#Region "Paths & Properties"

#End Region

#Region "Tweaks to Plain Text"

    ''' <summary>
    ''' Requires non-empty find text. The selection-only path is taken only when the checkbox is on
    ''' and at least one cell is selected. With the box ticked but nothing selected, the replace
    ''' runs over the whole file, using Regex when chkRegex is checked and Overall otherwise.
    ''' </summary>
    Private Sub FindAndReplace()
        If txtFind.Text.Length > 0 Then
            If Me.Grid.SelectedCells.Count > 0 And chkSelectionOnly.Checked Then
                FindAndReplaceSelection()
            Else
                Dim FindMethod As DelimitedFile.FindAndReplaceMethod = RaceTab.DelimitedFile.FindAndReplaceMethod.Overall
                If chkRegex.Checked Then FindMethod = RaceTab.DelimitedFile.FindAndReplaceMethod.Regex
                Me.DelimitedFile.FindAndReplace(txtFind.Text, txtReplace.Text, FindMethod, False)
            End If
        Else
            MessageBox.Show("Must have something in find box.")
        End If
    End Sub

    Private Sub mnuDeleteMatchingRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuDeleteMatchingRows.Click
        DeleteMatchingRows()
    End Sub

    ''' <summary>
    ''' Shared by the plain, column and row menu items, and acts on whatever cells are selected.
    ''' Nothing and DBNull cells are set to an empty string rather than left null, so every selected
    ''' cell ends up holding a string.
    ''' </summary>
    Private Sub mnuUppercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuUppercase.Click, mnuUppercaseCols.Click, mnuUppercaseRows.Click
        For Each c As DataGridViewCell In Me.Grid.SelectedCells
            If c.Value Is Nothing Then
                c.Value = ""
            ElseIf c.Value Is DBNull.Value Then
                c.Value = ""
            Else
                c.Value = c.Value.ToString.ToUpper
            End If
        Next
    End Sub

    Private Sub mnuLowercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuLowercase.Click, mnuLowercaseCols.Click, mnuLowercaseRows.Click
        For Each c As DataGridViewCell In Me.Grid.SelectedCells
            If c.Value Is Nothing Then
                c.Value = ""
            ElseIf c.Value Is DBNull.Value Then
                c.Value = ""
            Else
                c.Value = c.Value.ToString.ToLower
            End If
        Next
    End Sub

    ''' <summary>
    ''' Upper-cases the first character of each space-separated word and leaves the rest of the word
    ''' as it was, so "JOHN" stays "JOHN". Example: "the end of days" becomes "The End of Days".
    ''' "the" is not in the list, but "of" is.
    ''' </summary>
    Private Sub mnuCapitalize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuCapitalize.Click, mnuCapitalizeCols.Click, mnuCapitalizeRows.Click
        For Each c As DataGridViewCell In Me.Grid.SelectedCells
            If c.Value Is Nothing Then
                c.Value = ""
            ElseIf c.Value Is DBNull.Value Then
                c.Value = ""
            Else
                Dim words() As String = c.Value.ToString.Split(" "c)
                Dim NewText As String = ""
                ' List matching is exact and case-sensitive: "of" is skipped but "Of" stays "Of".
                ' A listed word is also left lowercase when it starts the text, so "a tale"
                ' becomes "a Tale".
                Dim dontcapitalize As New List(Of String)(New String() {"is", "de", "la", "a", "an", "of", "for", "from"})
                ' Double spaces give empty words. These add nothing, but their separator space is
                ' still appended, so spacing is kept. For example, "a  b" builds "a  B " before
                ' the trim.
                For Each w As String In words
                    If w.Length > 0 Then
                        If dontcapitalize.Contains(w) Then
                            NewText &= w
                        Else
                            NewText &= w.Substring(0, 1).ToUpper
                            NewText &= w.Substring(1)
                        End If
                    End If
                    NewText &= " "
                Next
                ' Drops the single trailing space added after the last word. The length check
                ' covers text that produced nothing.
                If NewText.Length > 0 Then NewText = NewText.Substring(0, NewText.Length - 1)
                c.Value = (NewText)
            End If
        Next
    End Sub

    Private Sub mnuShowAllCols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuShowAllCols.Click
        For Each c As DataGridViewColumn In Me.Grid.Columns
            c.Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Only columns in SelectedColumns are hidden. Cells picked one by one inside a column do not
    ''' hide it. mnuShowAllCols restores every column.
    ''' </summary>
    Private Sub mnuHideCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuHideCol.Click
        For Each c As DataGridViewColumn In Me.Grid.SelectedColumns
            c.Visible = False
        Next
    End Sub

#End Region

#Region "Copy & Paste"

    ''' <summary>
    ''' Prepends one delimiter to the raw line behind each selected row, shifting every field of
    ''' that line one column right. With "," as delimiter, "a,b" becomes ",a,b". The row index is
    ''' used directly as the line index, so grid rows must line up with Lines.
    ''' </summary>
    Private Sub IndentRows()
        For Each r As DataGridViewRow In Me.Grid.SelectedRows
            Me.DelimitedFile.Lines(r.Index) = Delimiter & Me.DelimitedFile.Lines(r.Index)
        Next
        ' Reparse so the grid shows the new empty leading column.
        ParseContents("")
    End Sub

    ''' <summary>
    ''' Adds one delimiter per row, in front of the first selected cell met in that row. After
    ''' reparsing, that cell and the cells to its right move one column over, leaving an empty cell
    ''' in their place. A Nothing value gives just the delimiter.
    ''' </summary>
    Private Sub IndentCells()
        Dim Rows As New List(Of Integer)
        For Each c As DataGridViewCell In Me.Grid.SelectedCells
            ' The Rows list keeps a row from being indented twice when several of its cells are
            ' selected.
            If Not Rows.Contains(c.RowIndex) Then 'don't add more than one delimiter per row.
                c.Value = Delimiter & c.Value
                Rows.Add(c.RowIndex)
            End If
        Next
        ' Cell edits live only in the table, so they are written back to Lines before
        ' ParseContents rebuilds the grid from Lines.
        Me.DelimitedFile.ParseTableToLines()
        ParseContents("")
    End Sub

    Private Sub mnuIndentSelectedRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuIndentSelectedRows.Click
        IndentRows()
    End Sub

    Private Sub mnuIndentCells_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuIndentCells.Click
        IndentCells()
    End Sub

#End Region

#Region "Additional Import Setup"

    ''' <summary>
    ''' Treats txtFixedWidth as a comma list of character positions, and skips entries that are not
    ''' numeric. For example, "5,abc,12" gives [5, 12]. CInt rounds decimals with banker's rounding,
    ''' so "4.5" gives 4.
    ''' </summary>
    Private Sub mnuConvertToDelimited_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuConvertToDelimited.Click
        If rdoText.Checked Then
            MessageBox.Show("Already set as delimited.")
        Else
            Dim Poses() As String = txtFixedWidth.Text.Split(","c)
            Dim P As New List(Of Integer)
            For Each Pos As String In Poses
                If IsNumeric(Pos) Then
                    P.Add(CInt(Pos))
                End If
            Next
            If P.Count > 0 Then
                Me.DelimitedFile.InsertDelimiterAt(P, Delimiter)
                ' Switching the radio to delimited after inserting the delimiters makes a second
                ' click report "Already set as delimited." instead of inserting them again.
                rdoText.Checked = True
            Else
                MessageBox.Show("No positions defined.")
            End If
        End If
    End Sub

#End Region

#Region "Doing the Import"

    ''' <summary>
    ''' Wired to the Excel dialog's cancel event, so cancelling there closes this form as well.
    ''' </summary>
    Private Sub AbortImport()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Receives text from the Excel dialog's dataImported event, appends it to the file and
    ''' reparses so it appears in the grid.
    ''' </summary>
    Private Sub CsvContentImported(ByVal contents As String)
        Me.DelimitedFile.AddText(contents)
        ParseContents("")
    End Sub

    ''' <summary>
    ''' Both handlers are attached before LoadDialog shows the dialog, so the dialog's events reach
    ''' this form. The dialog shares this form's Daddy.
    ''' </summary>
    Private Sub ImportExcelFile(ByVal FileName As String, ByVal IsXml As Boolean)
        Dim dlgExcel As New frmImportExcel(FileName, IsXml)

        dlgExcel.Daddy = Me.Daddy
        AddHandler dlgExcel.cancel, AddressOf Me.AbortImport
        AddHandler dlgExcel.dataImported, AddressOf Me.CsvContentImported
        Me.Daddy.LoadDialog(dlgExcel)
    End Sub

    Private Sub mnuDeleteAllRowsAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuDeleteAllRowsAfter.Click
        If Me.Grid.SelectedRows.Count > 0 Then
            DelimitedFile.SubstringLines(0, Me.Grid.SelectedRows(0).Index + 1)
        End If
    End Sub

    Private Sub Undo()
        Me.DelimitedFile.Undo()
    End Sub

    ''' <summary>
    ''' A Hashtable maps each header text to its first column index, and duplicate headers after
    ''' that are ignored. Headers Name, Team, Name give {Name: 0, Team: 1} and columnNames
    ''' "Name,Team," with a trailing comma. Only the first checked type in the order Rosters,
    ''' Entries, Times, Chips, Results is imported. The function returns Nothing after a message
    ''' when required fields are missing, and also when no type is checked.
    ''' </summary>
    Private Function doImport() As ImportTable
        'first, figure out which columns have been specified
        Dim table As New Hashtable
        Dim columnNames As String = ""
        Dim Imported As ImportTable = Nothing
        For i As Integer = 0 To Me.Grid.Columns.Count - 1
            If Not table.ContainsKey(Me.Grid.Columns(i).HeaderText) Then
                table.Add(Me.Grid.Columns(i).HeaderText, i)
                columnNames &= Me.Grid.Columns(i).HeaderText & ","
            End If
        Next
        ' Rosters take the default heat and round from Daddy's current values, while Entries,
        ' Times and Results read them from numHeat and numRound.
        If chkRosters.Checked Then
            If ContainsRequiredFields() Then
                Imported = New ImportTable(Me.Grid.DataSource, table)
                AddHandler Imported.ProgressUpdate, AddressOf UpdateProgress
                Imported.Meet = Meet
                Imported.RowStart = CInt(numStartRow.Value)
                Imported.DefaultEvent = Daddy.CurrentEvent
                Imported.DefaultHeat = Daddy.CurrentHeat
                Imported.DefaultRound = Daddy.CurrentRound
                Imported.OverlayIfDuplicate = chkOverlay.Checked
                Imported.AddToAgeGroups = chkAgeGroups.Checked
                Imported.Type = ImportTable.TypeOfImport.Roster
                ' The wildcard level is 2 when checked and 0 otherwise. The same mapping is used
                ' in each branch that sets it.
                Imported.WildcardTeamMatching = (IIf(chkWildcard.Checked, 2, 0))
                Daddy.ProgressStarted(100, "Importing...")

                ' The form is disabled during Import. btnNext_ClickTile enables it again before
                ' it is replaced by the report dialog or closed.
                Me.Enabled = False
                Imported.CreateEventAutomaticallyIfNotExists = chkCreateEvents.Checked
                Imported.Import()
                ' The column layout is saved only after Import returns, under a separate setting
                ' name for each import type.
                Settings.EditSetting("Delimited Import Rosters Cols", columnNames)
            Else
                MessageBox.Show("Must have at least columns for athlete name and gender.")
                Return Nothing
            End If
        ElseIf chkEntries.Checked Then
            If ContainsRequiredFields() Then
                Imported = New ImportTable(Me.Grid.DataSource, table)
                AddHandler Imported.ProgressUpdate, AddressOf UpdateProgress
                Imported.Meet = Meet
                Imported.RowStart = CInt(numStartRow.Value)
                Imported.DefaultEvent = Daddy.CurrentEvent
                Imported.DefaultHeat = CInt(numHeat.Value)
                Imported.DefaultRound = CInt(numRound.Value)
                Imported.OverlayIfDuplicate = chkOverlay.Checked
                Imported.Type = ImportTable.TypeOfImport.Entries
                Imported.AddToAgeGroups = chkAgeGroups.Checked
                Imported.WildcardTeamMatching = (IIf(chkWildcard.Checked, 2, 0))
                Me.Enabled = False
                Imported.CreateEventAutomaticallyIfNotExists = chkCreateEvents.Checked
                Imported.Import()
                Settings.EditSetting("Delimited Import Entries Cols", columnNames)
            Else
                MessageBox.Show("Must have columns name (if individual events), team and event.")
                Return Nothing
            End If
        ElseIf chkTimes.Checked Then
            If ContainsRequiredFields() Then
                Imported = New ImportTable(Me.Grid.DataSource, table)
                AddHandler Imported.ProgressUpdate, AddressOf UpdateProgress
                Imported.Meet = Meet
                Imported.RowStart = CInt(numStartRow.Value)
                Imported.DefaultEvent = Daddy.CurrentEvent
                Imported.DefaultHeat = CInt(numHeat.Value)
                Imported.DefaultRound = CInt(numRound.Value)
                Imported.OverlayIfDuplicate = chkOverlay.Checked
                Imported.Type = ImportTable.TypeOfImport.Times
                ' Here, a failure to start the progress display is swallowed so the import still
                ' runs. The Times branch sets neither AddToAgeGroups nor WildcardTeamMatching.
                Try
                    Daddy.ProgressStarted(100, "Importing...")
                Catch ex As Exception
                End Try
                Me.Enabled = False
                Imported.CreateEventAutomaticallyIfNotExists = chkCreateEvents.Checked
                Imported.Import()
                Settings.EditSetting("Delimited Import Times Cols", columnNames)
            Else
                MessageBox.Show("Time column must be set.")
                Return Nothing
            End If
        ElseIf chkChips.Checked Then
            ' Chips import sets no default event, heat or round and does not set
            ' CreateEventAutomaticallyIfNotExists. It uses only the meet, start row and overlay
            ' flag.
            If ContainsRequiredFields() Then
                Imported = New ImportTable(Me.Grid.DataSource, table)
                AddHandler Imported.ProgressUpdate, AddressOf UpdateProgress
                Imported.Meet = Meet
                Imported.RowStart = CInt(numStartRow.Value)
                Imported.OverlayIfDuplicate = chkOverlay.Checked
                Imported.Type = ImportTable.TypeOfImport.Chips
                Try
                    Daddy.ProgressStarted(100, "Importing...")
                Catch ex As Exception
                End Try
                Me.Enabled = False
                Imported.Import()
                Settings.EditSetting("Delimited Import Chip Cols", columnNames)
            Else
                MessageBox.Show("Chip# and Bib# column must be set.")
                Return Nothing
            End If
        ElseIf chkResults.Checked Then
            If ContainsRequiredFields() Then
                Imported = New ImportTable(Me.Grid.DataSource, table)
                AddHandler Imported.ProgressUpdate, AddressOf UpdateProgress
                Imported.Meet = Meet
                Imported.RowStart = CInt(numStartRow.Value)
                Imported.DefaultEvent = Daddy.CurrentEvent
                Imported.DefaultHeat = CInt(numHeat.Value)
                Imported.DefaultRound = CInt(numRound.Value)
                Imported.OverlayIfDuplicate = chkOverlay.Checked
                Imported.Type = ImportTable.TypeOfImport.Results
                Imported.AddToAgeGroups = chkAgeGroups.Checked
                Imported.WildcardTeamMatching = (IIf(chkWildcard.Checked, 2, 0))
                Daddy.ProgressStarted(100, "Importing...")
                Me.Enabled = False
                Imported.CreateEventAutomaticallyIfNotExists = chkCreateEvents.Checked
                Imported.Import()
                Settings.EditSetting("Delimited Import Results Cols", columnNames)
            Else
                ' Leaves event out of the required list in the message when Daddy already has a
                ' current event.
                If Not Daddy.CurrentEvent Is Nothing Then
                    MessageBox.Show("Must have name, team, and time/mark.")
                Else
                    MessageBox.Show("Must have name, team, event, and time/mark.")
                End If
                Return Nothing
            End If
        End If
        Return Imported
    End Function

    ''' <summary>
    ''' Does nothing while AreDuplicateColumns reports duplicates, so doImport never runs with
    ''' repeated column roles.
    ''' </summary>
    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        'need to make sure all changes are committed!
        Me.Grid.EndEdit()
        If Not AreDuplicateColumns() Then
            ' A numeric event choice becomes Daddy.CurrentEvent before doImport, which copies
            ' Daddy.CurrentEvent as the default event for the non-chip imports.
            If IsNumeric(cboEvent.SelectedValue) Then Daddy.CurrentEvent = Me.Meet.Event_Get(CInt(cboEvent.SelectedValue), "id")
            Dim Imported As ImportTable = doImport()
            Dim Report As String = ""
            If Imported Is Nothing Then
                Report = "Nothing imported."
            Else
                ' Counts for every category and the duration are always listed. Each error section
                ' below is added only when its ErrorCount is above zero, followed by one bullet
                ' line per exception.
                Report &= "Teams: " & Imported.ReportTeams.ImportCount & " added." & vbCrLf & _
                "Athletes: " & Imported.ReportAthletes.ImportCount & " added." & vbCrLf & _
                "Events: " & Imported.ReportEvents.ImportCount & " added." & vbCrLf & _
                "Entries/Results: " & Imported.ReportEntries.ImportCount & " added." & vbCrLf & vbCrLf & _
                "Chips: " & Imported.ReportChips.ImportCount & " added." & vbCrLf & vbCrLf & _
                "Import Duration: " & Imported.ImportDurationSeconds & " seconds." & vbCrLf & vbCrLf
                If Imported.ReportTeams.ErrorCount > 0 Then
                    Report &= "TEAM IMPORT ERRORS (" & Imported.ReportTeams.ErrorCount & ")" & vbCrLf
                    For Each E As String In Imported.ReportTeams.Exceptions
                        Report &= " * " & E & vbCrLf
                    Next
                End If
                If Imported.ReportAthletes.ErrorCount > 0 Then
                    Report &= "ATHLETE IMPORT ERRORS (" & Imported.ReportAthletes.ErrorCount & ")" & vbCrLf
                    For Each E As String In Imported.ReportAthletes.Exceptions
                        Report &= " * " & E & vbCrLf
                    Next
                End If
                If Imported.ReportEvents.ErrorCount > 0 Then
                    Report &= "EVENT IMPORT ERRORS (" & Imported.ReportEvents.ErrorCount & ")" & vbCrLf
                    For Each E As String In Imported.ReportEvents.Exceptions
                        Report &= " * " & E & vbCrLf
                    Next
                End If
                If Imported.ReportEntries.ErrorCount > 0 Then
                    Report &= "ENTRY IMPORT ERRORS (" & Imported.ReportEntries.ErrorCount & ")" & vbCrLf
                    For Each E As String In Imported.ReportEntries.Exceptions
                        Report &= " * " & E & vbCrLf
                    Next
                End If
                If Imported.ReportChips.ErrorCount > 0 Then
                    Report &= "CHIP IMPORT ERRORS (" & Imported.ReportChips.ErrorCount & ")" & vbCrLf
                    For Each E As String In Imported.ReportChips.Exceptions
                        Report &= " * " & E & vbCrLf
                    Next
                End If
            End If

            Dim dlg As New frmErrorReport
            dlg.txtReport.Text = Report
            ' A disabled form does not close under Mono.
            Me.Enabled = True
            ' When nothing was imported, the report opens as a new dialog and this form stays so
            ' the user can adjust and retry. After an import, the report replaces this form, or
            ' the form just closes when there is no Daddy. Exceptions from these calls are
            ' swallowed.
            Try
                If Imported Is Nothing Then
                    Daddy.LoadDialog(dlg)
                ElseIf Not Daddy Is Nothing Then
                    Daddy.ReplaceDialog(Me, dlg)
                Else
                    Me.Close()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region

    Private Sub btnAddFile_ClickTile(ByVal Tile As LiveTileItem) Handles btnAddFile.ClickTile
        BrowseForFile()
    End Sub

    Private Sub btnEdit_ClickTile(ByVal Tile As LiveTileItem) Handles btnEdit.ClickTile
        EditSource()
    End Sub

    Private Sub btnDelete_ClickTile(ByVal Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelectedCellContent()
    End Sub

    Private Sub btnPaste_ClickTile(ByVal Tile As LiveTileItem) Handles btnPaste.ClickTile
        Paste()
    End Sub

    Private Sub btnApplyMacro_ClickTile(ByVal Tile As LiveTileItem) Handles btnApplyMacro.ClickTile
        ApplyMacro()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the current lines and resets the column dropdown.
    ''' </summary>
    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        ParseContents("")
        ResetColumnDropdown()
    End Sub

    Private Sub btnSaveMacro_ClickTile(ByVal Tile As LiveTileItem) Handles btnSaveMacro.ClickTile
        SaveMacro()
    End Sub

    Private Sub btnIndent_ClickTile(ByVal Tile As LiveTileItem) Handles btnIndent.ClickTile
        IndentCells()
    End Sub

#Region "Import Options Checkboxes"

    ''' <summary>
    ''' Saves the option as 1 or 0, and only once IsLoaded is true. The same guard is used by each
    ''' option handler below.
    ''' </summary>
    Private Sub chkAgeGroups_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkAgeGroups.CheckChanged
        If IsLoaded Then Settings.EditSetting("Delimited Add to Groups", IIf(chkAgeGroups.Checked, 1, 0))
    End Sub

    ''' <summary>
    ''' This option and the strip-quotes option change how lines split into cells, so the grid is
    ''' reparsed after saving.
    ''' </summary>
    Private Sub chkDS2T_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkDS2T.CheckChanged
        If IsLoaded Then
            Settings.EditSetting("Delimited Double-Space is Tab", IIf(chkDS2T.Checked, 1, 0))
            ParseContents("")
        End If
    End Sub

    Private Sub chkStripQuotes_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkStripQuotes.CheckChanged
        If IsLoaded Then
            Settings.EditSetting("Delimited Strip Quotes", IIf(chkStripQuotes.Checked, 1, 0))
            ParseContents("")
        End If
    End Sub

    Private Sub chkCreateEvents_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkCreateEvents.CheckChanged
        If IsLoaded Then
            Settings.EditSetting("Delimited Auto-Create Events", IIf(chkCreateEvents.Checked, 1, 0))
        End If
    End Sub

    Private Sub chkOverlay_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkOverlay.CheckChanged
        If IsLoaded Then Settings.EditSetting("Delimited Overlay if Exists", IIf(chkOverlay.Checked, 1, 0))
    End Sub

    Private Sub chkWildcard_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkWildcard.CheckChanged
        If IsLoaded Then Settings.EditSetting("Delimited Wildcard Matching", IIf(chkWildcard.Checked, 1, 0))
    End Sub

    ''' <summary>
    ''' One handler serves all five import-type checkboxes. It resets the column dropdown only when
    ''' a box becomes checked, not when it is cleared.
    ''' </summary>
    Private Sub chkRosters_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) _
    Handles chkTimes.CheckChanged, chkResults.CheckChanged, chkEntries.CheckChanged, chkRosters.CheckChanged, chkChips.CheckChanged
        If isChecked Then ResetColumnDropdown()
    End Sub

#End Region

#Region "Find & Replace"

    Private Sub btnReplace_ClickTile(ByVal Tile As LiveTileItem) Handles btnReplace.ClickTile
        FindAndReplace()
    End Sub

#End Region

#Region "Parse"

    Private Sub lnkLookForPattern_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lnkLookForPattern.LinkClicked
        LookForFixedWidthPattern()
    End Sub

#End Region

    ''' <summary>
    ''' Only a Yes answer closes the form. No and Cancel both leave it open with its contents
    ''' intact.
    ''' </summary>
    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        If MessageBox.Show("Are you sure you want to cancel? All changes " & _
            "will be lost and nothing imported.", _
            "Cancel Import", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
