' Lets the user shape raw text into a mapped import grid: choosing what kind of data is imported,
' how lines are split, and which field each column holds. It also covers loading text by browsing,
' pasting, dragging or editing, bulk cleanup commands, direct cell edits, macros and find/replace.
' Most paths change the shared DelimitedFile and then call ParseContents to rebuild the grid. The
' IsLoaded flag is shared state: code clears it around changes it makes itself, so handlers that
' test it skip work. Cell edits are then written back in one ParseTableToLines call instead of
' once per cell.
Imports System.Text.RegularExpressions
Imports RaceTab.DelimitedFile

Namespace RaceTab
Partial Public Class frmImportDelimited

#Region "Column & Dropdown Handling"

    ''' <summary>
    ''' Rebuilds the column-type dropdown for the data kind that is checked. The checkboxes are
    ''' tested in a fixed order: times, chips, rosters, results, entries. The first checked one
    ''' wins. If none is checked, the existing items are left in place. Every list starts with
    ''' "-Ignore-". Track meets add heat, lane, seed and relay-leg choices, and other meets add chip
    ''' and wave choices instead.
    ''' </summary>
    Private Sub ResetColumnDropdown()
        If Me.chkTimes.Checked Then
            'reset the dropdown to times columns
            Me.cbxColumn.Items.Clear()
            Me.cbxColumn.Items.Add("-Ignore-")
            Me.cbxColumn.Items.Add("Time/Mark")
            Me.cbxColumn.Items.Add("Lane")
            Me.cbxColumn.Items.Add("Bib#")
            Me.cbxColumn.Items.Add("Seconds")

        ElseIf Me.chkChips.Checked Then
            'reset the dropdown to chip columns
            Me.cbxColumn.Items.Clear()
            Me.cbxColumn.Items.Add("-Ignore-")
            Me.cbxColumn.Items.Add("Chip#")
            Me.cbxColumn.Items.Add("Bib#")
            Me.cbxColumn.Items.Add("Returned?")

        ElseIf Me.chkRosters.Checked Then
            'reset the dropdown to person columns
            Me.cbxColumn.Items.Clear()
            Me.cbxColumn.Items.Add("-Ignore-")
            Me.cbxColumn.Items.Add("Bib#")
            Me.cbxColumn.Items.Add("Full Name")
            Me.cbxColumn.Items.Add("Last Name")
            Me.cbxColumn.Items.Add("First Name")
            Me.cbxColumn.Items.Add("Team")
            Me.cbxColumn.Items.Add("Gender")
            Me.cbxColumn.Items.Add("Grade")
            Me.cbxColumn.Items.Add("Group")
            Me.cbxColumn.Items.Add("Classification")
            Me.cbxColumn.Items.Add("Age")
            Me.cbxColumn.Items.Add("Birthdate")
            Me.cbxColumn.Items.Add("Team Abbr")
            Me.cbxColumn.Items.Add("City")
            Me.cbxColumn.Items.Add("State")
            Me.cbxColumn.Items.Add("Country")
            ' Chip and wave fields are offered only when the meet is not a track meet; a track
            ' roster skips straight from Country to T-Shirt Size.
            If Not Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Chip #1")
                Me.cbxColumn.Items.Add("Chip #2")
                Me.cbxColumn.Items.Add("Wave")
            End If
            Me.cbxColumn.Items.Add("T-Shirt Size")
            Me.cbxColumn.Items.Add("T-Shirt Color")
            Me.cbxColumn.Items.Add("Paid?")
            Me.cbxColumn.Items.Add("Paid Note")
            Me.cbxColumn.Items.Add("Entry Note")
            Me.cbxColumn.Items.Add("Association Name")
            Me.cbxColumn.Items.Add("Association No")
            Me.cbxColumn.Items.Add("Coach Name")
            Me.cbxColumn.Items.Add("Email")
            Me.cbxColumn.Items.Add("Phone")
            Me.cbxColumn.Items.Add("Fax")
            Me.cbxColumn.Items.Add("Address")
            Me.cbxColumn.Items.Add("Zip/Postal")
            Me.cbxColumn.Items.Add("Exhibition?")

        ElseIf Me.chkResults.Checked Then
            'reset the dropdown to result columns
            Me.cbxColumn.Items.Clear()
            Me.cbxColumn.Items.Add("-Ignore-")
            Me.cbxColumn.Items.Add("Event")
            Me.cbxColumn.Items.Add("Place")
            Me.cbxColumn.Items.Add("Bib#")
            Me.cbxColumn.Items.Add("Full Name")
            Me.cbxColumn.Items.Add("Last Name")
            Me.cbxColumn.Items.Add("First Name")
            Me.cbxColumn.Items.Add("Team")
            Me.cbxColumn.Items.Add("Time/Mark")
            Me.cbxColumn.Items.Add("Gender")
            Me.cbxColumn.Items.Add("Grade")
            Me.cbxColumn.Items.Add("Group")
            Me.cbxColumn.Items.Add("Classification")
            Me.cbxColumn.Items.Add("Age")
            Me.cbxColumn.Items.Add("Birthdate")
            ' Heat, Lane and Seed appear only for track meets. The entries list adds the same
            ' three later, but in the order Seed, Heat, Lane.
            If Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Heat")
                Me.cbxColumn.Items.Add("Lane")
                Me.cbxColumn.Items.Add("Seed")
            End If
            Me.cbxColumn.Items.Add("Team Abbr")
            Me.cbxColumn.Items.Add("City")
            Me.cbxColumn.Items.Add("State")
            If Not Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Chip #1")
                Me.cbxColumn.Items.Add("Chip #2")
                Me.cbxColumn.Items.Add("Wave")
            End If
            ' Wind Reading is offered for results whatever the meet type, unlike the chip and
            ' relay choices around it.
            Me.cbxColumn.Items.Add("Wind Reading")
            ' Eight relay-leg slots are offered for track meets only; other meets get none.
            If Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Relay Leg 1")
                Me.cbxColumn.Items.Add("Relay Leg 2")
                Me.cbxColumn.Items.Add("Relay Leg 3")
                Me.cbxColumn.Items.Add("Relay Leg 4")
                Me.cbxColumn.Items.Add("Relay Leg 5")
                Me.cbxColumn.Items.Add("Relay Leg 6")
                Me.cbxColumn.Items.Add("Relay Leg 7")
                Me.cbxColumn.Items.Add("Relay Leg 8")
            End If
            Me.cbxColumn.Items.Add("Entry Note")
            Me.cbxColumn.Items.Add("Association Name")
            Me.cbxColumn.Items.Add("Association No")
            Me.cbxColumn.Items.Add("Exhibition?")

        ElseIf chkEntries.Checked Then

            'reset the dropdown to entry list columns
            Me.cbxColumn.Items.Clear()
            Me.cbxColumn.Items.Add("-Ignore-")
            Me.cbxColumn.Items.Add("Event")
            Me.cbxColumn.Items.Add("Event#")
            Me.cbxColumn.Items.Add("Team")
            Me.cbxColumn.Items.Add("Bib#")
            Me.cbxColumn.Items.Add("Full Name")
            Me.cbxColumn.Items.Add("Last Name")
            Me.cbxColumn.Items.Add("First Name")
            Me.cbxColumn.Items.Add("Gender")
            Me.cbxColumn.Items.Add("Grade")
            Me.cbxColumn.Items.Add("Group")
            Me.cbxColumn.Items.Add("Classification")
            Me.cbxColumn.Items.Add("Age")
            Me.cbxColumn.Items.Add("Birthdate")
            If Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Seed")
                Me.cbxColumn.Items.Add("Heat")
                Me.cbxColumn.Items.Add("Lane")
            End If
            Me.cbxColumn.Items.Add("Team Abbr")
            Me.cbxColumn.Items.Add("City")
            Me.cbxColumn.Items.Add("State")
            Me.cbxColumn.Items.Add("Country")
            If Not Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Chip #1")
                Me.cbxColumn.Items.Add("Chip #2")
                Me.cbxColumn.Items.Add("Wave")
            End If
            If Me.Meet.IsTrack Then
                Me.cbxColumn.Items.Add("Relay Leg 1")
                Me.cbxColumn.Items.Add("Relay Leg 2")
                Me.cbxColumn.Items.Add("Relay Leg 3")
                Me.cbxColumn.Items.Add("Relay Leg 4")
                Me.cbxColumn.Items.Add("Relay Leg 5")
                Me.cbxColumn.Items.Add("Relay Leg 6")
                Me.cbxColumn.Items.Add("Relay Leg 7")
                Me.cbxColumn.Items.Add("Relay Leg 8")
            End If
            Me.cbxColumn.Items.Add("T-Shirt Size")
            Me.cbxColumn.Items.Add("T-Shirt Color")
            Me.cbxColumn.Items.Add("Paid?")
            Me.cbxColumn.Items.Add("Paid Note")
            Me.cbxColumn.Items.Add("Entry Note")
            Me.cbxColumn.Items.Add("Association Name")
            Me.cbxColumn.Items.Add("Association No")
            Me.cbxColumn.Items.Add("Coach Name")
            Me.cbxColumn.Items.Add("Email")
            Me.cbxColumn.Items.Add("Phone")
            Me.cbxColumn.Items.Add("Fax")
            Me.cbxColumn.Items.Add("Address")
            Me.cbxColumn.Items.Add("Zip/Postal")
            Me.cbxColumn.Items.Add("Exhibition?")
            Me.cbxColumn.Items.Add("Declaration")
        End If

        ' Runs after every branch, and also when no checkbox is checked, so default column
        ' assignments are reset each time the dropdown is rebuilt.
        ResetDefaultColumns("", ",")
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked and the form is loaded. The unchecking event from
    ''' the previously selected button is ignored, so each mode switch reparses exactly once.
    ''' </summary>
    Private Sub rdoFixedWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFixedWidth.CheckedChanged
        'disable all other options
        If Me.IsLoaded AndAlso Me.rdoFixedWidth.Checked Then
            Me.pnlDelimters.Enabled = False
            Me.txtFixedWidth.Enabled = True
            Me.lnkLookForPattern.Enabled = True
            ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' Hybrid mode keeps both the delimiter panel and the fixed-width box enabled, then reparses
    ''' with the current settings.
    ''' </summary>
    Private Sub rdoHybrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHybrid.CheckedChanged
        'enable all options, but only fixed width is allowed
        If Me.IsLoaded AndAlso Me.rdoHybrid.Checked Then
            Me.pnlDelimters.Enabled = True
            Me.txtFixedWidth.Enabled = True
            Me.lnkLookForPattern.Enabled = True
            ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' Plain text mode turns off the fixed-width box and its pattern link, leaving only delimiters
    ''' to split lines.
    ''' </summary>
    Private Sub rdoText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoText.CheckedChanged
        'disable fixed width
        If Me.IsLoaded AndAlso Me.rdoText.Checked Then
            Me.pnlDelimters.Enabled = True
            Me.txtFixedWidth.Enabled = False
            Me.lnkLookForPattern.Enabled = False
            ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' Asks DelimitedFile to propose fixed-width break positions, puts them in the text box, and
    ''' reparses with them. IsLoaded is cleared first so setting the text box does not raise
    ''' FixedWidthHasChanged, which would cause a second reparse when the box loses focus.
    ''' </summary>
    Private Sub LookForFixedWidthPattern()
        'hide the grid while we figure this out
        Me.IsLoaded = False
        'find our charwidths
        Me.txtFixedWidth.Text = Me.DelimitedFile.ParseForFixedWidthPattern
        'set the column widths
        ParseContents("")

        ' Restored only after ParseContents has finished with the new widths.
        Me.IsLoaded = True
    End Sub

    ''' <summary>
    ''' Blocks any typed character that is not a digit, a comma or a control key. Backspace is a
    ''' control character, so it still works.
    ''' </summary>
    Private Sub txtFixedWidth_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFixedWidth.KeyPress
        'allow numbers, control keys, and commas
        'suppress keypress if character is invalid
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = ",") Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Reparses only when the widths were edited by the user, so just tabbing through the box does
    ''' not rebuild the grid.
    ''' </summary>
    Private Sub txtFixedWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFixedWidth.Leave
        If Me.FixedWidthHasChanged Then
            ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' The flag is set only while loaded, so text written by presets or by the pattern search does
    ''' not count as a user edit.
    ''' </summary>
    Private Sub txtFixedWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFixedWidth.TextChanged
        If Me.IsLoaded Then
            Me.FixedWidthHasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the preset's display text, so the names in PresetFormat must match the combo
    ''' box items exactly.
    ''' </summary>
    Private Sub cboPreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPreset.SelectedIndexChanged
        PresetFormat(cboPreset.GetItemText(cboPreset.SelectedItem))
    End Sub

    ''' <summary>
    ''' Applies a named import preset: data kind, split mode, delimiters, start row and column
    ''' names. IsLoaded stays false throughout, so checkbox and radio handlers do not reparse after
    ''' each setting. A name with no matching Case leaves ColumnsText empty and simply reparses with
    ''' whatever settings are current.
    ''' </summary>
    Private Sub PresetFormat(ByVal Format As String)
        Dim ColumnsText As String = ""
        Me.IsLoaded = False
        ' MinimumColumns and DefaultValue are reset before every preset, so values set by one
        ' preset never carry into the next.
        Me.MinimumColumns = 0
        Me.DefaultValue = New Dictionary(Of String, String)

        'use a case statement so it's easier to read and maintain
        Select Case Format
            Case "Ultrak UL3"
                ' Each times preset begins by selecting the times data kind through this Check
                ' call.
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                chkComma.Checked = True
                ' ColumnsText is a comma list applied left to right: here the first column becomes
                ' Lane and the second Time/Mark.
                ColumnsText = "Lane,Time/Mark"

            Case "RaceTab Timing Session"
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                chkComma.Checked = True
                ColumnsText = "Time/Mark"

            Case "Timy"

                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                chkComma.Checked = True
                ' Skips the first three fields, so the time is read from the fourth column.
                ColumnsText = "-Ignore-,-Ignore-,-Ignore-,Time/Mark"

            ' Because IsLoaded is false, rdoFixedWidth_CheckedChanged returns early. The panel and
            ' box enabling it would normally do is therefore repeated here by hand.
            Case "Time Machine"
                chkTimes.Check(True, True, False)
                Me.rdoFixedWidth.Checked = True
                Me.pnlDelimters.Enabled = False
                Me.txtFixedWidth.Enabled = True
                Me.lnkLookForPattern.Enabled = True
                ' Six break positions are given, matching the six names in ColumnsText on the next
                ' line.
                Me.txtFixedWidth.Text = "0,1,4,8,13,25"
                ColumnsText = "-Ignore-,-Ignore-,-Ignore-,-Ignore-,Time/Mark,Bib #"

            Case "Sprint 8 - AsciiWin"
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkComma.Checked = True
                Me.numStartRow.Value = 2
                ColumnsText = "-Ignore-,Time/Mark,-Ignore-,-Ignore-"

            Case "Xnote Stopwatch"
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkComma.Checked = True
                Me.chkTab.Checked = True
                Me.numStartRow.Value = 1
                ColumnsText = "-Ignore-,Time/Mark,-Ignore-,-Ignore-"

            Case "DT800 Multilane Timer"
                chkTimes.Check(True, True, False)
                ' Hybrid mode with tab delimiters, data beginning at start row 5, plus text
                ' cleanup before parsing.
                Me.rdoHybrid.Checked = True
                Me.chkTab.Checked = True
                Me.chkDS2T.Checked = True
                Me.numStartRow.Value = 5
                'some files have a tag in the times 3'5" is a tag for lane 3
                'anything like this must be changed to 3:5 for lane 3
                Me.DelimitedFile.FindAndReplace("([0-9])'([0-9])", "$1:$2", FindAndReplaceMethod.Regex, False)
                ' Replaces a double quote between two digits with a period; for example 12"34
                ' becomes 12.34.
                Me.DelimitedFile.FindAndReplace("([0-9])""([0-9])", "$1.$2", FindAndReplaceMethod.Regex, False) 'because quotes are used to encapsulate values in the delimited file
                ' Uses the delete-line method, so any line matching this pattern is removed: "Stop
                ' ", later a digit, and later "--".
                Me.DelimitedFile.FindAndReplace("Stop .+[0-9].+--", "$1.$2", FindAndReplaceMethod.DeleteLineRegex, False)

                ' Seven fields: lane first, bib third, time fifth and wave seventh, with the rest
                ' ignored.
                ColumnsText = "Lane,-Ignore-,Bib #,-Ignore-,Time/Mark,-Ignore-,Wave"

            Case "NK 2000 XC (Hytek Export)"
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkComma.Checked = True
                ColumnsText = "-Ignore-,Seconds"

            Case "NK 2000 XC"
                chkTimes.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkTab.Checked = True
                Me.chkComma.Checked = False
                Me.numStartRow.Value = 3
                ' Fourteen names in all, so only the thirteenth field is read, as Seconds.
                ColumnsText = "-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,-Ignore-,Seconds,-Ignore-"

            Case "Chip List"
                chkChips.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkComma.Checked = True
                Me.chkTab.Checked = True
                Me.numStartRow.Value = 2
                ColumnsText = "Bib#,Chip#,-Ignore-,-Ignore-"

            Case "Returned Chip List"
                chkChips.Check(True, True, False)
                Me.rdoText.Checked = True
                Me.chkComma.Checked = True
                Me.chkTab.Checked = True
                Me.numStartRow.Value = 2
                ' This is the only preset shown that sets a column minimum or a default value;
                ' both were reset at the top of the method.
                Me.MinimumColumns = 3
                DefaultValue.Add("Returned?", "1")
                ColumnsText = "Bib#,Chip#,Returned?,-Ignore-,-Ignore-"
        End Select

        ' The column names are passed into the reparse, then UpdateColumns runs on the rebuilt
        ' grid, before IsLoaded is restored.
        ParseContents(ColumnsText)
        UpdateColumns()

        Me.IsLoaded = True
    End Sub

#End Region

#Region "File Browse Input"

    ''' <summary>
    ''' If the dialog is cancelled, nothing changes. On OK, the chosen path goes to
    ''' DelimitedFile.AddFile and the grid is rebuilt.
    ''' </summary>
    Private Sub BrowseForFile()
        Dim FileSelector As New OpenFileDialog
        Dim Selected As DialogResult = FileSelector.ShowDialog

        If Selected = DialogResult.OK Then
            Me.DelimitedFile.AddFile(FileSelector.FileName)

            ParseContents("")
        End If
    End Sub

#End Region

#Region "File Edit Input"

    ''' <summary>
    ''' Opens the raw source text in a separate editor. Its SourceEdited event is wired to this
    ''' form's SourceEdited handler, and the editor is shown through Daddy.LoadDialog.
    ''' </summary>
    Private Sub EditSource()
        Dim EditorForm As New frmCsvEdit

        EditorForm.txtSource.Text = Me.DelimitedFile.ToText
        AddHandler EditorForm.SourceEdited, AddressOf SourceEdited
        Me.Daddy.LoadDialog(EditorForm)
    End Sub

    Private Sub mnuRemoveBlankLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveBlankLines.Click
        ' Replaces each pair of line breaks with one, so an empty line between two lines is
        ' removed; no reparse is called here.
        Me.DelimitedFile.FindAndReplace(vbCrLf & vbCrLf, vbCrLf, FindAndReplaceMethod.Overall, False)
    End Sub

    ''' <summary>
    ''' Prefixes every line that starts with a digit, so line numbers can be split off as their own
    ''' column. For example, with a comma as first delimiter, "12 Smith" becomes ",12 Smith" and the
    ''' number moves to the second field. With no delimiters it becomes "  12 Smith".
    ''' </summary>
    Private Sub mnuIndentNumberedLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIndentNumberedLines.Click
        'if there are delimters that are used, use the first one, otherwise just indent with two spaces
        Dim Indentation As String = "  "
        ' Only the first delimiter is used, even when several are selected.
        If Delimiters.Length > 0 Then Indentation = Delimiters(0)

        'cannot use overall because we need to check for numeric start of line below
        Me.DelimitedFile.FindAndReplace("1", Indentation & "1", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("2", Indentation & "2", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("3", Indentation & "3", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("4", Indentation & "4", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("5", Indentation & "5", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("6", Indentation & "6", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("7", Indentation & "7", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("8", Indentation & "8", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("9", Indentation & "9", FindAndReplaceMethod.StartsWith, True)
        Me.DelimitedFile.FindAndReplace("0", Indentation & "0", FindAndReplaceMethod.StartsWith, True)

        'reparse everything
        ParseContents("")
    End Sub

    Private Sub mnuTrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrim.Click
        ' Two passes, spaces first and then tabs, with one reparse after both.
        Me.DelimitedFile.FindAndReplace(" ", "", FindAndReplaceMethod.TrimBoth, True)
        Me.DelimitedFile.FindAndReplace(vbTab, "", FindAndReplaceMethod.TrimBoth, True)
        ParseContents("")
    End Sub

    ''' <summary>
    ''' Forwards DelimitedFile's TableChanged event to the form's TableChanged routine.
    ''' </summary>
    Private Sub DelimitedFile_TableChanged() Handles DelimitedFile.TableChanged
        'add the changes to the actions array
        TableChanged()
    End Sub

    ''' <summary>
    ''' Strips stray symbols from the source with two regex passes, then reparses. Invalids is
    ''' placed inside a regex character class; the doubled quote is one quote in VB, and the
    ''' backslashes escape \, [ and ] for the regex.
    ''' </summary>
    Private Sub mnuGarbage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGarbage.Click
        ' Allowable chars: A-Z, a-z, 0-9, space, comma, period, dash (-), 
        ' single quote ('), double quote ("), asterisk (*), forward slash (/), ampersand (&), plus (+), underscore (_)

        Dim Invalids As String = "!@#$%^&*()_+=~`:;,""'<>,./?{}|\\\[\]"

        'first assume that an invalid proceeded by a comma anywhere (including after leading spaces) indicates a new column and keep the comma and delete the rest.
        'DTA001,John !mitH,Jane Smith,
        'DTA001, John !mitH, Jane Smith,
        Me.DelimitedFile.FindAndReplace("," & "[" & Invalids & "]", ", ", FindAndReplaceMethod.Regex, True)

        'add a space in between any letter/period combo and an invalid charcter - this indicates preceeding word is ending
        'John Sm~ith,Jane Smith,
        'John Sm ith, Jane Smith,
        Me.DelimitedFile.FindAndReplace("([A-Za-z.])[" & Invalids & "]([A-Za-z.])", "${1} ${2}", FindAndReplaceMethod.Regex, True)

        'reparse everything
        ParseContents("")
    End Sub

#End Region

#Region "Columns"

    ''' <summary>
    ''' Only text on the clipboard is used; it is appended through AddText and the grid is reparsed.
    ''' Other clipboard content is ignored.
    ''' </summary>
    Private Sub Paste()
        If My.Computer.Clipboard.ContainsText Then
            Me.DelimitedFile.AddText(My.Computer.Clipboard.GetText)
            ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' Marks every selected column as ignored. The dropdown is set while IsLoaded is false, so
    ''' handlers that test the flag skip it. Each header is then set explicitly with
    ''' SetColumnHeader.
    ''' </summary>
    Private Sub mnuIgnoreCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIgnoreCol.Click
        'block should not be allowed if no col is selected
        If Me.Grid.SelectedColumns.Count > 0 Then
            'use dropdown on column tab
            Me.IsLoaded = False
            Me.cbxColumn.Text = "-Ignore-"

            Me.IsLoaded = True

            'change column header
            For Each SelectedCol As DataGridViewColumn In Me.Grid.SelectedColumns
                SetColumnHeader("-Ignore-", SelectedCol.Index)
            Next
        End If
    End Sub

#End Region

#Region "Rows"

    ''' <summary>
    ''' Empties DelimitedFile and reparses, leaving an empty grid.
    ''' </summary>
    Private Sub Clear()
        Me.DelimitedFile.Clear()
        ParseContents("")
    End Sub

    ''' <summary>
    ''' Flips the menu check, then shows or hides columns whose header is exactly "-Ignore-". This
    ''' runs only on click, so a column marked ignored later stays visible until the menu is used
    ''' again.
    ''' </summary>
    Private Sub mnuHideIgnored_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHideIgnored.Click
        'toggle setting
        If mnuHideIgnored.Checked = True Then
            mnuHideIgnored.Checked = False
        Else
            mnuHideIgnored.Checked = True
        End If

        'set visibility of all columns
        For Each col As System.Windows.Forms.DataGridViewColumn In Me.Grid.Columns
            If col.HeaderText = "-Ignore-" Then
                If mnuHideIgnored.Checked = True Then
                    'hide ignored columns
                    col.Visible = False
                Else
                    'show ignored columns
                    col.Visible = True
                End If
            End If
        Next
    End Sub

#End Region

#Region "Cells"

    ''' <summary>
    ''' One handler serves three menu items, all of which clear the selected cells.
    ''' </summary>
    Private Sub mnuDeleteContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteContent.Click, mnuClearContentCols.Click, mnuClearContentRows.Click
        DeleteSelectedCellContent()
    End Sub

    ''' <summary>
    ''' Row indexes are used as both key and value. Each selected row appears once, so Add never
    ''' meets a duplicate key. DeleteLines receives the whole set at once.
    ''' </summary>
    Private Sub mnuDeleteSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteSelected.Click
        Dim RowsToDelete As Hashtable

        If Me.Grid.SelectedRows.Count > 0 Then
            'make a collection to hold the indexes of rows to be deleted
            RowsToDelete = New Hashtable

            'add all selected rows to the collection (keyed by position in arraylist, to avoid duplicate keys and to ensure correct sort order
            For Each RowToDelete As DataGridViewRow In Me.Grid.SelectedRows
                RowsToDelete.Add(RowToDelete.Index, RowToDelete.Index)
            Next

            'remove the selected lines
            Me.DelimitedFile.DeleteLines(RowsToDelete)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the dropdown in step with the clicked column's header. A row-header click reports
    ''' column index -1, and is skipped. IsLoaded is cleared so the dropdown change is not treated
    ''' as a user choice.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        'set the column
        If e.ColumnIndex >= 0 Then
            Me.IsLoaded = False
            Me.cbxColumn.Text = Me.Grid.Columns(e.ColumnIndex).HeaderText
            Me.IsLoaded = True
        End If
    End Sub

    ''' <summary>
    ''' Blanks every selected cell with IsLoaded off, so Grid_CellValueChanged does not commit a
    ''' line edit per cell. A single ParseTableToLines then writes the whole table back to lines.
    ''' </summary>
    Private Sub DeleteSelectedCellContent()
        If Me.Grid.SelectedCells.Count > 0 Then
            Me.IsLoaded = False
            For Each CellToClear As DataGridViewCell In Me.Grid.SelectedCells
                CellToClear.Value = ""
            Next
            Me.IsLoaded = True
            Me.DelimitedFile.ParseTableToLines()
        End If
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Grid_KeyboardShortcut(e)
    End Sub

    ''' <summary>
    ''' Delete clears cells, Ctrl+V pastes, and Tab indents. Modifiers must be exactly Control, so
    ''' Ctrl+Shift+V is not caught. Tab indents rows when rows are selected, otherwise cells only
    ''' when two or more are selected, and it is marked handled even when neither applies.
    ''' </summary>
    Private Sub Grid_KeyboardShortcut(ByRef e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteSelectedCellContent()
            e.Handled = True

        ElseIf e.KeyCode = Keys.V And (e.Modifiers = Keys.ControlKey Or e.Modifiers = Keys.Control) Then
            Paste()
            e.Handled = True

        ElseIf e.KeyCode = Keys.Tab Then
            If Me.Grid.SelectedRows.Count > 0 Then
                IndentRows()
            ElseIf Me.Grid.SelectedCells.Count > 1 Then 'only indent cells if more than one is selected
                IndentCells()
            End If
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Each user edit to a cell is committed at once to its source line. Programmatic changes made
    ''' with IsLoaded off are skipped here and written back in bulk by their callers.
    ''' </summary>
    Private Sub Grid_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellValueChanged
        'update the line matching the changed cell
        If Me.IsLoaded Then Me.DelimitedFile.CommitLineEdit(e.RowIndex, e.ColumnIndex)
    End Sub

#End Region

#Region "Sets of Cells"

    ''' <summary>
    ''' Picks the context menu before it opens. Selected columns take priority over selected rows,
    ''' and with neither selected the general menu is used.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        'if right mouse button was clicked, show a menu of options to manipulate the grid
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.Grid.SelectedColumns.Count > 0 Then
                'show col menu
                Me.Grid.ContextMenuStrip = ColumnMenu
            Else
                If Me.Grid.SelectedRows.Count > 0 Then
                    'show row menu
                    Me.Grid.ContextMenuStrip = RowMenu
                Else
                    Me.Grid.ContextMenuStrip = GeneralMenu
                End If
            End If
        End If
    End Sub

#End Region

#Region "Drag and Drop"

    ''' <summary>
    ''' Dropped files take precedence over dropped text. Extensions are lowercased, so ".XLS" and
    ''' ".xlsx" are both routed to ImportExcelFile, with the flag True only for .xlsx. Any other
    ''' file is added as text. The grid is reparsed once after all files, not per file.
    ''' </summary>
    Private Sub Grid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grid.DragDrop
        Dim FilePath As String
        Dim FileExtension As String

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String

            ' Assign the files to an array.
            files = CType(e.Data.GetData(DataFormats.FileDrop), String())

            ' Loop through the array and add the files to the list.
            For Each FilePath In files
                'dispatch drops of special files to their converters (Excel, etc.) or just add them to the file
                FileExtension = My.Computer.FileSystem.GetFileInfo(FilePath).Extension.ToLower

                If FileExtension = ".xls" Then
                    'add excel files
                    ImportExcelFile(FilePath, False)

                ElseIf FileExtension = ".xlsx" Then
                    'add excel files
                    ImportExcelFile(FilePath, True)

                Else
                    'add other files
                    Me.DelimitedFile.AddFile(FilePath)
                End If
            Next

            ParseContents("")

        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            Me.DelimitedFile.AddText(CType(e.Data.GetData(DataFormats.Text), String))

            ParseContents("")

        End If
    End Sub

    ''' <summary>
    ''' Accepts exactly the two formats Grid_DragDrop handles, so other drags show a no-drop cursor.
    ''' </summary>
    Private Sub Grid_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grid.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "Selected Columns"

    ''' <summary>
    ''' DataGridView does not allow ColumnHeaderSelect while any column has automatic sorting. Every
    ''' column is switched to programmatic sorting before the selection mode is changed.
    ''' </summary>
    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        For Each Col As DataGridViewColumn In Me.Grid.Columns
            Col.SortMode = DataGridViewColumnSortMode.Programmatic
        Next

        Me.Grid.SelectionMode = DataGridViewSelectionMode.ColumnHeaderSelect
        Me.pnlSelectedColumn.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to row selection so whole rows can be picked for the row menu and delete actions.
    ''' </summary>
    Private Sub Grid_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.RowHeaderMouseClick
        Me.Grid.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Me.pnlSelectedColumn.Visible = True
    End Sub

#End Region

#Region "Macros"

    ''' <summary>
    ''' Actions is saved as text, and an empty history shows a message instead of a dialog.
    ''' WriteAllText with append False overwrites an existing file, using the system default
    ''' encoding.
    ''' </summary>
    Private Sub SaveMacro()
        If Me.DelimitedFile.Actions.Length > 0 Then
            'save actions to new file
            Dim FileSaver As New SaveFileDialog

            FileSaver.InitialDirectory = Me.Daddy.Settings.MacrosFolder
            FileSaver.Filter = "Text File (*.txt)|*.txt"

            If FileSaver.ShowDialog = DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(FileSaver.FileName, Me.DelimitedFile.Actions, False, System.Text.Encoding.Default)
            End If
        Else
            MessageBox.Show("No actions have yet been done on this file.")
        End If
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, nothing happens; otherwise the chosen path is passed to
    ''' DelimitedFile.ApplyMacro.
    ''' </summary>
    Private Sub ApplyMacro()
        'select macro file
        Dim FileBrowser As New OpenFileDialog

        FileBrowser.InitialDirectory = Me.Daddy.Settings.MacrosFolder
        FileBrowser.Filter = "Text File (*.txt)|*.txt"

        'pass file to ApplyMacro()
        If FileBrowser.ShowDialog = DialogResult.OK Then
            Me.DelimitedFile.ApplyMacro(FileBrowser.FileName)
        End If
    End Sub

#End Region

#Region "Find and Replace"

    ''' <summary>
    ''' Only SelectedRows(0) is passed, so with several rows selected just one of them serves as the
    ''' pattern for DeleteLinesLike.
    ''' </summary>
    Private Sub DeleteMatchingRows()
        'goal is to delete all other rows like the one selected
        If Me.Grid.SelectedRows.Count > 0 Then
            'do the deletion
            Me.DelimitedFile.DeleteLinesLike(Me.Grid.SelectedRows(0).Index)
        End If
    End Sub

    ''' <summary>
    ''' Runs find and replace over the selected cells only, either as a regex or as plain text
    ''' depending on chkRegex. Find and replace strings pass through EscapeChars first. IsLoaded
    ''' stays off so each cell change skips CommitLineEdit. Finally writes the table back and
    ''' restores the flag even if Regex.Replace throws on a bad pattern.
    ''' </summary>
    Private Sub FindAndReplaceSelection()
        Dim FindString As String
        Dim ReplaceString As String

        Me.IsLoaded = False

        Try
        FindString = Me.DelimitedFile.EscapeChars(Me.txtFind.Text)
        ReplaceString = Me.DelimitedFile.EscapeChars(Me.txtReplace.Text)

        For Each Cell As DataGridViewCell In Me.Grid.SelectedCells
            ' Empty and DBNull cells are only converted to "" and are not searched, so replacement
            ' never applies to them.
            If Cell.Value Is Nothing Then
                Cell.Value = ""

            ElseIf Cell.Value Is DBNull.Value Then
                'funky bug where an empty cell will be a null that cannot be overwritten to contain a string
                'transform null cells to empty cells before attempting strig manipulation
                Cell.Value = ""

            ElseIf Me.chkRegex.Checked Then
                Cell.Value = Regex.Replace(CStr(Cell.Value), FindString, ReplaceString)

            Else
                Cell.Value = Cell.Value.ToString.Replace(FindString, ReplaceString)

            End If
        Next

        Finally
            Me.DelimitedFile.ParseTableToLines()

            Me.IsLoaded = True
        End Try
    End Sub

#End Region

End Class
End Namespace
