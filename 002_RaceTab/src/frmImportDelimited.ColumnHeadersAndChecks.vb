' Works out which field each column of a delimited import holds, shows that choice as the grid's
' column header text and the backing table's column caption, and checks the result before import.
' ResetDefaultColumns picks headers from one of four sources in priority order: a preset header
' string, the user's own earlier edits, saved per-mode settings, or built-in layouts chosen by
' import mode and column count. Delimiter changes and source edits re-parse the text once the form
' is loaded, and a combo-box choice renames the selected column and records the whole header set
' as a manual edit. UpdateColumns must run after headers change, because it copies the grid
' headers into the Columns list handed on for conversion. AreDuplicateColumns and
' ContainsRequiredFields read only the grid header text, so they see exactly what the user sees.
Namespace RaceTab
Partial Public Class frmImportDelimited
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ' Breaks down delimited file into each cell

#End Region

    ''' <summary>
    ''' Assigns a header to every grid column, writing the same text to the matching table column's
    ''' Caption in all branches except the manual-edit one. A non-empty PresetCols wins; otherwise
    ''' saved manual edits are reapplied; otherwise saved settings for the checked mode are used,
    ''' and failing those, a hard-coded layout. Whatever branch runs, UpdateColumns is called at the
    ''' end, so the Columns list matches the grid even when the grid has no columns.
    ''' </summary>
    Private Sub ResetDefaultColumns(Optional ByVal PresetCols As String = "", Optional ByVal Sep As String = ",")

        ' With zero columns nothing is labelled and control goes straight to UpdateColumns, which
        ' then leaves Columns as an empty list.
        If Me.Grid.Columns.Count > 0 Then

            ' Stays Nothing unless a preset or a saved default list supplies names; a Nothing
            ' value is what selects the built-in layouts further down.
            Dim Headers As String()

            ' A preset header line takes priority over manual edits and saved defaults, so
            ' supplying one discards whatever the user set before.
            If PresetCols.Length > 0 Then

                ' Each alias is replaced only when it sits between two separators. The leading and
                ' trailing Sep let the first and last fields match, and both are stripped again. Tag and Bib become
                ' Bib#, Num becomes Chip#, Code becomes Abbreviation. For example,
                ' "Year,FName,LName,Age" becomes "Grade,First Name,Last Name,Age".
                PresetCols = (Sep & PresetCols & Sep).Replace(Sep & "Year" & Sep, Sep & "Grade" & Sep).Replace(Sep & "Code" & Sep, Sep & "Abbreviation" & Sep).Replace(Sep & "FirstName" & Sep, Sep & "First Name" & Sep).Replace(Sep & "FName" & Sep, Sep & "First Name" & Sep).Replace(Sep & "First" & Sep, Sep & "First Name" & Sep).Replace(Sep & "LastName" & Sep, Sep & "Last Name" & Sep).Replace(Sep & "LName" & Sep, Sep & "Last Name" & Sep).Replace(Sep & "Last" & Sep, Sep & "Last Name" & Sep).Replace(Sep & "Num" & Sep, Sep & "Chip#" & Sep).Replace(Sep & "Tag" & Sep, Sep & "Bib#" & Sep).Replace(Sep & "Bib" & Sep, Sep & "Bib#" & Sep).Substring(1) 'remove first separator
                PresetCols = PresetCols.Substring(0, PresetCols.Length - Sep.Length) 'remove last separator
                ' Headers may be shorter or longer than the grid; extra names are never read and
                ' missing ones fall to -Ignore- below.
                Headers = PresetCols.Split(Sep)

                ' Walks grid columns by index, assuming the grid and DelimitedFile.Table have the
                ' same column count and order, since both are indexed by ColIndex.
                For ColIndex = 0 To Me.Grid.Columns.Count - 1
                    ' Columns aren't sortable since we're just dealing with raw data from the file
                    Me.Grid.Columns(ColIndex).SortMode = DataGridViewColumnSortMode.NotSortable

                    If ColIndex < Headers.Length Then
                        Dim Value As String = Headers(ColIndex)
                        ' A name survives only if it is non-empty and exactly matches an entry of
                        ' cbxColumn, so an empty field from two adjacent separators, or an unknown
                        ' name such as "Phone", becomes -Ignore-.
                        If Value.Length > 0 And Me.cbxColumn.Items.Contains(Value) Then
                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = Value
                            Me.Grid.Columns(ColIndex).HeaderText = Value
                        Else
                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                        End If

                    Else

                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"

                    End If

                Next

            Else
                ' Set by Columns_ManuallyChanged, this keeps a user's header choices when the text
                ' is re-parsed, for example after changing the delimiter.
                If ManuallyAlteredColumns Then

                    ' ManuallyAlteredCols ends with a comma, so the split has one extra empty last
                    ' element; "Team,Event,-Ignore-," gives four items for three columns.
                    Dim saCurrCols As String() = ManuallyAlteredCols.Split(",")

                    ' Only the grid header text is set here; table captions and sort modes keep
                    ' whatever they already had.
                    For AlteredColIndex As Integer = 0 To Me.Grid.Columns.Count - 1
                        If AlteredColIndex < saCurrCols.Length Then
                            Me.Grid.Columns(AlteredColIndex).HeaderText = saCurrCols(AlteredColIndex)
                        Else
                            Me.Grid.Columns(AlteredColIndex).HeaderText = "-Ignore-"
                        End If
                        ' Hides -Ignore- columns only when the menu option is checked; nothing
                        ' here makes a hidden column visible again.
                        If Me.Grid.Columns(AlteredColIndex).HeaderText = "-Ignore-" And Me.mnuHideIgnored.Checked Then
                            Me.Grid.Columns(AlteredColIndex).Visible = False
                        End If
                    Next

                Else

                    ' Get default columns from settings
                    Dim sDefaults As String = ""

                    ' Each import mode has its own saved header list; the first checked box in
                    ' this order decides which one is read.
                    If Me.chkRosters.Checked Then
                        sDefaults = Settings.GetSetting("Delimited Import Rosters Cols", "")

                    ElseIf Me.chkResults.Checked Then
                        sDefaults = Settings.GetSetting("Delimited Import Results Cols", "")

                    ElseIf Me.chkEntries.Checked Then
                        sDefaults = Settings.GetSetting("Delimited Import Entries Cols", "")

                    ElseIf Me.chkTimes.Checked Then
                        sDefaults = Settings.GetSetting("Delimited Import Times Cols", "")

                    ElseIf Me.chkChips.Checked Then

                    End If

                    ' An empty setting leaves Headers as Nothing, which sends every mode below to
                    ' its hard-coded layout.
                    If sDefaults.Length > 0 Then
                        Headers = sDefaults.Split(",")
                    End If

                    ' Adds default column captions for ImportExport
                    For ColIndex = 0 To Me.Grid.Columns.Count - 1

                        ' Columns aren't sortable since we're just dealing with raw data from the file
                        Me.Grid.Columns(ColIndex).SortMode = DataGridViewColumnSortMode.NotSortable

                        If Me.chkRosters.Checked Then

                            ' Saved names are used as written, without the cbxColumn membership
                            ' test the preset branch applies; an empty saved entry or a column
                            ' beyond the saved list becomes -Ignore-.
                            If Headers IsNot Nothing Then

                                ' Set Header from userset or Ignore if none set
                                If ColIndex < Headers.Length Then
                                    If Headers(ColIndex).ToString.Length > 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Headers(ColIndex)
                                        Me.Grid.Columns(ColIndex).HeaderText = Headers(ColIndex)
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                End If

                            Else

                                ' First look for Teams
                                If ColIndex = 0 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Team"

                                ElseIf ColIndex = 1 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Last Name"

                                ElseIf ColIndex = 2 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                    Me.Grid.Columns(ColIndex).HeaderText = "First Name"

                                ElseIf ColIndex = 3 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Gender"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Gender"

                                ElseIf ColIndex = 4 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Grade"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Grade"

                                Else

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"

                                End If

                            End If

                        ElseIf Me.chkResults.Checked Then

                            ' Same saved-name rule as the roster branch; the built-in results
                            ' layouts below depend on whether an event is current.
                            If Headers IsNot Nothing Then

                                ' Set Header from userset or Ignore if none set
                                If ColIndex < Headers.Length Then
                                    If Headers(ColIndex).ToString.Length > 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Headers(ColIndex)
                                        Me.Grid.Columns(ColIndex).HeaderText = Headers(ColIndex)
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                End If

                            Else

                                ' With a current event the file needs no Event column, so the
                                ' layouts start with Place or Bib#; without one, Event is always
                                ' column 0.
                                If Daddy.CurrentEvent IsNot Nothing Then

                                    ' A two-column file reads as Bib# then Time/Mark, so a line
                                    ' such as "101,18:42" maps bib 101 to a time.
                                    If Me.Grid.Columns.Count = 2 Then
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Bib#"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Bib#"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    ElseIf Me.Grid.Columns.Count = 3 Then
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Full Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Full Name"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    ElseIf Me.Grid.Columns.Count <= 4 Then
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Full Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Full Name"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    ElseIf Me.Grid.Columns.Count = 5 Then
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "First Name"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Last Name"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 4 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    Else 'All the other ones!
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "First Name"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Last Name"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Grade"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Grade"
                                        ElseIf ColIndex = 4 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 5 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    End If
                                Else
                                    ' Without a current event, up to five columns are Event,
                                    ' Place, Full Name, Team, Time/Mark, so a 3-column file is
                                    ' read as Event, Place, Full Name and carries no time.
                                    If Me.Grid.Columns.Count <= 5 Then ' Old 5-in-1 stuff
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Event"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Event"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Full Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Full Name"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 4 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    ElseIf Me.Grid.Columns.Count = 6 Then
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Event"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Event"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "First Name"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Last Name"
                                        ElseIf ColIndex = 4 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 5 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    Else
                                        If ColIndex = 0 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Event"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Event"
                                        ElseIf ColIndex = 1 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Place"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Place"
                                        ElseIf ColIndex = 2 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "First Name"
                                        ElseIf ColIndex = 3 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Last Name"
                                        ElseIf ColIndex = 4 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Grade"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Grade"
                                        ElseIf ColIndex = 5 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Team"
                                        ElseIf ColIndex = 6 Then
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                            Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"
                                        Else
                                            Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                            Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                        End If
                                    End If
                                End If
                            End If

                        ElseIf Me.chkEntries.Checked Then

                            If Headers IsNot Nothing Then

                                ' Set Header from userset or Ignore if none set
                                If ColIndex < Headers.Length Then
                                    If Headers(ColIndex).ToString.Length > 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Headers(ColIndex)
                                        Me.Grid.Columns(ColIndex).HeaderText = Headers(ColIndex)
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                End If

                            Else

                                ' Built-in entries layout is Team, Event, Last Name, First Name,
                                ' Gender, Grade, Seed, with later columns ignored.
                                If ColIndex = 0 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Team"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Team"

                                ElseIf ColIndex = 1 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Event"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Event"

                                ElseIf ColIndex = 2 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Last Name"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Last Name"

                                ElseIf ColIndex = 3 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "First Name"
                                    Me.Grid.Columns(ColIndex).HeaderText = "First Name"

                                ElseIf ColIndex = 4 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Gender"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Gender"

                                ElseIf ColIndex = 5 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Grade"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Grade"

                                ElseIf ColIndex = 6 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Seed"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Seed"

                                Else

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"

                                End If

                            End If

                        ElseIf Me.chkTimes.Checked Then

                            If Headers IsNot Nothing Then

                                ' Set Header from userset or Ignore if none set
                                If ColIndex < Headers.Length Then
                                    If Headers(ColIndex).ToString.Length > 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Headers(ColIndex)
                                        Me.Grid.Columns(ColIndex).HeaderText = Headers(ColIndex)
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                End If

                            Else

                                ' Times mode expects one value per line, so only the first column
                                ' is Time/Mark.
                                If ColIndex = 0 Then

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Time/Mark"
                                    Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark"

                                Else

                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"

                                End If

                            End If

                        ElseIf Me.chkChips.Checked Then

                            If Headers IsNot Nothing Then

                                ' Set Header from userset or Ignore if none set
                                If ColIndex < Headers.Length Then
                                    If Headers(ColIndex).ToString.Length > 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Headers(ColIndex)
                                        Me.Grid.Columns(ColIndex).HeaderText = Headers(ColIndex)
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                    Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                End If

                            Else

                                ' A single-column file is a plain chip list; wider files are Bib#,
                                ' Chip#, Returned?, with a fourth column onward ignored.
                                If Me.Grid.Columns.Count = 1 Then 'just chips
                                    If ColIndex = 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Chip#"
                                        Me.Grid.Columns(ColIndex).HeaderText = "Chip#"
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                Else
                                    If ColIndex = 0 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Bib#"
                                        Me.Grid.Columns(ColIndex).HeaderText = "Bib#"
                                    ElseIf ColIndex = 1 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Chip#"
                                        Me.Grid.Columns(ColIndex).HeaderText = "Chip#"
                                    ElseIf ColIndex = 2 Then
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "Returned?"
                                        Me.Grid.Columns(ColIndex).HeaderText = "Returned?"
                                    Else
                                        Me.DelimitedFile.Table.Columns(ColIndex).Caption = "-Ignore-"
                                        Me.Grid.Columns(ColIndex).HeaderText = "-Ignore-"
                                    End If
                                End If

                            End If

                        End If

                    Next

                End If

            End If

        End If

        ' Must follow any header change so the Columns list handed on for conversion reflects the
        ' grid.
        Me.UpdateColumns()

    End Sub

    ''' <summary>
    ''' Every delimiter control re-parses the current text from scratch; IsLoaded stops this from
    ''' firing while the form sets its own checkboxes during load.
    ''' </summary>
    Private Sub chkTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTab.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    Private Sub chkComma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComma.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    Private Sub chkSemicolon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSemicolon.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    Private Sub chkPipe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPipe.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    Private Sub chkSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpace.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' The txtOther box is enabled or disabled only after loading, so its initial state during load
    ''' comes from elsewhere.
    ''' </summary>
    Private Sub chkOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOther.CheckedChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
            Me.txtOther.Enabled = Me.chkOther.Checked
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke in the custom-delimiter box triggers a full re-parse.
    ''' </summary>
    Private Sub txtOther_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther.TextChanged
        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading
            Me.ParseContents("")
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole buffered text with the edited version before re-parsing, so the grid
    ''' never mixes old and new content.
    ''' </summary>
    Private Sub SourceEdited(ByVal Text As String)
        Me.DelimitedFile.Clear()
        Me.DelimitedFile.AddText(Text)
        Me.ParseContents("")
    End Sub

    ''' <summary>
    ''' Returns True and shows a message at the first header used twice, ignoring -Ignore- which may
    ''' repeat freely. The Hashtable key is the header text, compared case-sensitively; for Team,
    ''' -Ignore-, Team the check stops at index 2 with "Duplicate column named Team.".
    ''' </summary>
    Private Function AreDuplicateColumns() As Boolean

        Dim saColumns As New Hashtable

        For ColIndex = 0 To Me.Grid.Columns.Count - 1
            ' Both sides of And are evaluated, which is harmless here because they only read
            ' header text.
            If saColumns.ContainsKey(Me.Grid.Columns(ColIndex).HeaderText) And Me.Grid.Columns(ColIndex).HeaderText <> "-Ignore-" Then
                MessageBox.Show("Duplicate column named " & Me.Grid.Columns(ColIndex).HeaderText & ".")
                Return True
            Else
                If Me.Grid.Columns(ColIndex).HeaderText <> "-Ignore-" Then
                    saColumns.Add(Me.Grid.Columns(ColIndex).HeaderText, "")
                End If
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Records which known field names appear among the grid headers, then applies the rule for the
    ''' checked mode. Seconds counts as a time and Event# as an event. If no mode box is checked, no
    ''' Return runs and the function gives False, the Boolean default.
    ''' </summary>
    Private Function ContainsRequiredFields() As Boolean

        Dim TeamFound As Boolean = False
        Dim LastNameFound As Boolean = False
        Dim FirstNameFound As Boolean = False
        Dim FullNameFound As Boolean = False
        Dim GenderFound As Boolean = False
        Dim TimeFound As Boolean = False
        Dim EventFound As Boolean = False
        Dim BibFound As Boolean = False
        Dim ChipFound As Boolean = False
        Dim LaneFound As Boolean = False

        For ColIndex = 0 To Me.Grid.Columns.Count - 1
            If Me.Grid.Columns(ColIndex).HeaderText = "Last Name" Then
                LastNameFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "First Name" Then
                FirstNameFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Full Name" Then
                FullNameFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Team" Then
                TeamFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Gender" Then
                GenderFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Time/Mark" Then
                TimeFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Seconds" Then
                TimeFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Event" Then
                EventFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Event#" Then
                EventFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Bib#" Then
                BibFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Lane" Then
                LaneFound = True
            ElseIf Me.Grid.Columns(ColIndex).HeaderText = "Chip#" Then
                ChipFound = True
            End If
        Next

        If Me.chkRosters.Checked Then
            ' Rosters need a name, either First Name with Last Name or Full Name, plus Gender;
            ' Team is not required.
            If ((FirstNameFound And LastNameFound) Or FullNameFound) And GenderFound Then
                Return True
            Else
                Return False
            End If
        ElseIf Me.chkEntries.Checked Then
            ' Because And binds tighter than Or, this reads as: a name together with Team, or else
            ' Bib# alone, and in either case Event. Headers Bib# and Event pass; First Name, Last
            ' Name and Event without Team do not.
            If (((FirstNameFound And LastNameFound) Or FullNameFound) And TeamFound Or BibFound) And EventFound Then
                Return True
            Else  'Is this Track? Whack, ain't it!
                ' For a track meet, Team plus Event is enough, with no name or bib.
                If Me.Meet.IsTrack And TeamFound And EventFound Then
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Me.chkChips.Checked Then
            ' Chip imports need both Chip# and Bib# so each chip can be matched to a bib.
            If ChipFound And BibFound Then
                Return True
            Else
                Return False
            End If
        ElseIf Me.chkResults.Checked Then
            ' A results row needs an identity (first and last name, full name, or bib) plus a
            ' time, and the event comes either from the current event or from an Event column.
            If ((FirstNameFound And LastNameFound) Or FullNameFound Or BibFound) And TimeFound Then
                If Daddy.CurrentEvent IsNot Nothing Then
                    Return True
                ElseIf EventFound Then
                    Return True
                Else
                    Return False
                End If
            Else 'Maybe track!?
                ' Track fallbacks accept Lane, or Team with a time, provided an event is known the
                ' same way.
                If Me.Meet.IsTrack And LaneFound And (EventFound Or Daddy.CurrentEvent IsNot Nothing) Then 'Whack
                    Return True
                ElseIf Me.Meet.IsTrack And TeamFound And TimeFound And (EventFound Or Daddy.CurrentEvent IsNot Nothing) Then
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Me.chkTimes.Checked Then
            ' Times imports need only a time column.
            If TimeFound Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

#Region "Column Management"

    ' Sets variables on manual change to save out
    Private Sub Columns_ManuallyChanged()

        ' The joined list is read back by ResetDefaultColumns; each header is followed by a comma,
        ' so "Team,Event," is built for two columns.
        Me.ManuallyAlteredColumns = True
        Me.ManuallyAlteredCols = ""

        For Each Column As DataGridViewColumn In Me.Grid.Columns
            ManuallyAlteredCols &= Column.HeaderText & ","
        Next

    End Sub

    ''' <summary>
    ''' Runs when a field is chosen in cbxColumn and applies it to the first selected column, or
    ''' failing that the column of the first selected cell; with nothing selected nothing changes.
    ''' </summary>
    Private Sub cbxColumn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxColumn.SelectedIndexChanged

        If Me.IsLoaded Then ' Don't re-parse setting checkboxes while loading

            Dim ColIndex As Integer = -1

            If Me.Grid.SelectedColumns.Count > 0 Then
                ColIndex = Me.Grid.SelectedColumns.Item(0).Index
            ElseIf Me.Grid.SelectedCells.Count > 0 Then
                ColIndex = Me.Grid.SelectedCells.Item(0).ColumnIndex
            End If

            If ColIndex >= 0 Then
                Me.SetColumnHeader(Me.cbxColumn.Text, ColIndex)
                ' Recording the edit after setting the header makes later re-parses keep this
                ' choice instead of restoring defaults.
                Me.Columns_ManuallyChanged()
            End If

        End If

    End Sub

    ' Gotta send this to the ImportExport for conversion
    Private Sub UpdateColumns()

        ' A fresh list is built each time, in grid column index order and including hidden
        ' columns, so positions line up with the table's columns.
        Me.Columns = New List(Of String)

        For Each Column As DataGridViewColumn In Me.Grid.Columns
            Me.Columns.Add(Column.HeaderText)
        Next
        ' Mono does not repaint a column header whose text is changed, so the grid kept showing the
        ' old column names until something covered it.
        Me.Grid.Invalidate()

    End Sub

    ''' <summary>
    ''' Changes one column's grid header and table caption together, optionally hides it when set to
    ''' -Ignore-, then refreshes the Columns list.
    ''' </summary>
    Private Sub SetColumnHeader(ByVal Value As String, ByVal ColIndex As Integer)

        Me.Grid.Columns(ColIndex).HeaderText = Value
        Me.DelimitedFile.Table.Columns(ColIndex).Caption = Value
        If Value = "-Ignore-" And Me.mnuHideIgnored.Checked Then
            Me.Grid.Columns(ColIndex).Visible = False
        End If
        Me.UpdateColumns()

    End Sub

#End Region

#Region "UI"

    ''' <summary>
    ''' Reports import progress through Daddy.Progress with a caption such as "Importing 3 of 10"
    ''' for Num 3 and Max 10.
    ''' </summary>
    Private Sub UpdateProgress(ByVal Num As Integer, ByVal Max As Integer)

        Daddy.Progress(Num, Max, "Importing " & Num & " of " & Max)

    End Sub

#End Region

End Class
End Namespace
