' Holds a text file as an array of lines and turns it into a DataTable, either by splitting on
' delimiter characters, by cutting at fixed character positions, or by a mix where fixed-width
' cells that contain a delimiter are split into extra columns. Text comes in through AddText or
' AddFile, which normalise line breaks and append to Lines. ParseLinesToTable then rebuilds Table
' from Lines and raises the progress and TableChanged events. Edits work on Lines, save one undo
' snapshot first unless batched, append a semicolon-separated action line to Actions and reparse.
' ApplyMacro replays such action lines from a file in batch mode, while grid edits flow back into
' Lines through CommitLineEdit and ParseTableToLines.
Namespace RaceTab
Public Class DelimitedFile

#Region "Events"
    ''' <summary>
    ''' Only ParseLinesToTable raises these events. It passes the line count as Max, then the
    ''' zero-based index of each line before parsing it, then ProcessEnded once the table is
    ''' accepted.
    ''' </summary>
    Public Event ProcessStarted(ByVal Max As Integer, ByVal Message As String)
    Public Event ProcessProgress(ByVal Value As Integer, ByVal Message As String)
    Public Event ProcessEnded()

    ''' <summary>
    ''' Raised last in ParseLinesToTable, after Table has been replaced by a new instance, so
    ''' listeners bound to the old table must read the Table field again.
    ''' </summary>
    Public Event TableChanged()
#End Region

#Region "Enums"
    ''' <summary>
    ''' ParseLinesToTable tests only for Delimited, so both FixedWidth and Hybrid take the
    ''' fixed-width branch. Hybrid then also splits any cell holding a delimiter character into
    ''' extra columns.
    ''' </summary>
    Public Enum TextMethod
        Delimited
        FixedWidth
        Hybrid
    End Enum

    ''' <summary>
    ''' FindAndReplace handles each member except DelimiterAt and logs it under a keyword such as
    ''' "replace" or "replace1", which ApplyMacro maps back. DelimiterAt has no branch there; its
    ''' "delimiterat" keyword is written and replayed through InsertDelimiterAt instead.
    ''' </summary>
    Public Enum FindAndReplaceMethod
        'Replace All
        Overall
        'Replace 1st Match in each Line
        OnePerLine
        'Replace Matching Start
        StartsWith
        'Replace Matching End
        EndsWith
        'Regex
        Regex
        'Line Match
        LineMatch
        'Delete Line If Matches Regex
        DeleteLineRegex
        'Delimiter At
        DelimiterAt

        ''' <summary>
        ''' For the three trim modes, CChar takes only the first character of the escaped find text,
        ''' so a find of "ab" strips repeated 'a' characters only, and the replace text is ignored.
        ''' </summary>
        TrimLeft
        TrimRight
        TrimBoth
    End Enum
#End Region

#Region "Properties"
    'Text File
    Public Lines() As String
    ''' <summary>
    ''' Single-level snapshot. Each SaveUndoStep overwrites it, so Undo can restore only the state
    ''' before the latest non-batch edit.
    ''' </summary>
    Public UndoLines() As String

    'DataTable
    Public Table As New DataTable

    'Current Actions
    Public ReadOnly Property Actions()
        Get
            Return _Actions
        End Get
    End Property
    ''' <summary>
    ''' Newline-terminated log in which each line is a keyword followed by semicolon-separated
    ''' arguments, the format ApplyMacro reads. It is only ever appended to.
    ''' </summary>
    Private _Actions As String = ""

    'Options
    Public Delimiters As String = ""
    ''' <summary>
    ''' Comma-separated zero-based start positions, e.g. "0,10,25". When empty, each line is cut by
    ''' its own pattern from ParseLineForFixedWidthPattern. A value that does not parse as an
    ''' integer leaves that cell empty through the inner Try.
    ''' </summary>
    Public FixedWidthCols As String = ""
    Public Method As TextMethod = TextMethod.Delimited
    Public StripQuotes As Boolean = True
    ''' <summary>
    ''' Each pair of spaces becomes a tab before splitting, so tab must be in Delimiters for this to
    ''' separate columns. Four spaces give two tabs and so an empty field between them.
    ''' </summary>
    Public DoubleSpaceToTab As Boolean = True
    ''' <summary>
    ''' Only FindAndReplace checks this flag. InsertDelimiterAt appends to the log regardless.
    ''' </summary>
    Public RecordActions As Boolean = True

    ''' <summary>
    ''' Lower bound on the column count in Delimited mode. Cells beyond a short line's fields stay
    ''' null.
    ''' </summary>
    Public MinimumColumns As Integer = 0

    'Useful
    Private ReadOnly Property Source() As String
        Get
            ' Nothing entries count as empty lines and null characters are removed. Every line,
            ' the last included, is followed by CRLF.
            Dim Final As String = ""

            If Not Lines Is Nothing Then
                For Each Line As String In Lines
                    If Line Is Nothing Then
                        Line = ""
                    End If
                    Final &= Line.Replace(vbNullChar, "") & vbCrLf
                Next
            End If

            Return Final
        End Get
    End Property

    Public ReadOnly Property ColCount() As Integer
        Get
            ' Returns 0 instead of throwing while Table is Nothing, which ParseLinesToTable
            ' briefly sets it to during a rebuild.
            If Not Table Is Nothing Then
                Return Table.Columns.Count
            Else
                Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property RowCount() As Integer
        Get
            If Not Table Is Nothing Then
                Return Table.Rows.Count
            Else
                Return 0
            End If
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Empty content adds nothing, so Lines stays Nothing and ParseLinesToTable does nothing until
    ''' text is added.
    ''' </summary>
    Public Sub New(Optional ByVal Content As String = "")
        AddText(Content)
    End Sub

#Region "Private Methods"
    Public Function ToText() As String
        ' Unlike Source, null characters are kept here. A Nothing entry contributes only the CRLF.
        Dim Final As String = ""

        If Not Lines Is Nothing Then
            For Each Line As String In Lines
                Final &= Line & vbCrLf
            Next
        End If

        Return Final
    End Function

    Public Sub Clear()
        ' Leaves a one-element array holding Nothing rather than an empty array. The next AddText
        ' writes its first line into that slot.
        ReDim Lines(0)
        Table = New DataTable
    End Sub

    Public Sub AddFile(ByVal FilePath As String)
        ' A missing file is skipped with no error and no change.
        If My.Computer.FileSystem.FileExists(FilePath) Then
            AddText(My.Computer.FileSystem.ReadAllText(FilePath))
        End If
    End Sub

    ''' <summary>
    ''' CRLF is replaced before lone LF and CR, so one Windows break becomes one separator instead
    ''' of two. Any "~" already in the text also becomes a line break, because it is the split
    ''' character.
    ''' </summary>
    Public Sub AddText(ByVal Contents As String)
        If Contents.Length > 0 Then
            'Replace line breaks with internal delimiter
            Dim Delimiter As Char = "~"
            Contents = Contents.Replace(vbCrLf, Delimiter)
            Contents = Contents.Replace(vbLf, Delimiter)
            Contents = Contents.Replace(vbCr, Delimiter)

            'Split Lines
            Dim NewContentLines() As String = Contents.Split(Delimiter)

            If Not Lines Is Nothing Then
                ' TotalOffset is the last existing index, so the first new line overwrites the
                ' last existing entry instead of following it. Joined text ends with CRLF, so that
                ' entry is the empty trailing piece: {"a",""} plus "c" gives {"a","c"}. After
                ' Clear, it is the Nothing slot.
                Dim TotalOffset As Integer = Lines.Length - 1
                Dim LineCount As Integer = Lines.Length
                ' The new upper bound is just large enough for the one-entry overlap, e.g.
                ' {"a",""} (offset 1) plus two new lines gives bound 2, three entries.
                ReDim Preserve Lines(TotalOffset + NewContentLines.Length - 1)

                'Add Lines
                For Counter As Integer = 0 To NewContentLines.Length - 1
                    Try
                        Lines(Counter + TotalOffset) = NewContentLines(Counter)
                    Catch
                        Lines(Counter + TotalOffset) = ""
                    End Try
                Next
            Else
                'Add all the Lines
                ReDim Lines(NewContentLines.Length - 1)
                For Counter As Integer = 0 To NewContentLines.Length - 1
                    Lines(Counter) = NewContentLines(Counter)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' "\t" becomes a tab, "\s" a space, "\n" a CRLF, "\d" a semicolon and "\\" one backslash. Any
    ''' other backslash sequence is left as it is. "\d" lets macro fields, which store ";" as "\d",
    ''' carry semicolons.
    ''' </summary>
    Public Shared Function EscapeChars(ByVal Input As String) As String
        ' One pass, so "\\t" gives a backslash and t rather than a backslash and a tab.
        Return System.Text.RegularExpressions.Regex.Replace(Input, "\\[tsnd\\]", Function(m) If(m.Value = "\t", vbTab, If(m.Value = "\s", Space(1), If(m.Value = "\n", vbCrLf, If(m.Value = "\d", ";", "\")))))
    End Function

    ''' <summary>
    ''' Rebuilds one line from its grid row and ends every cell with the first delimiter, so cells
    ''' "a","b" with Delimiters ";," give "a;b;". Delimiters must be non-empty. In other modes Lines
    ''' is left unchanged.
    ''' </summary>
    Public Sub CommitLineEdit(ByVal RowIndex As Integer, ByVal CellIndex As Integer)
        If RowIndex >= 0 And CellIndex >= 0 Then
            If Me.Method = TextMethod.Delimited AndAlso RowIndex < Table.Rows.Count Then
                Dim Sep As String = Delimiters(0)
                Dim NewRow As String = ""
                Dim RowArray As DataRow = Table.Rows(RowIndex)
                For Cell As Integer = 0 To RowArray.ItemArray.Length - 1
                    NewRow &= RowArray(Cell) & Sep
                Next
                ' Row index equals line index because ParseLinesToTable adds exactly one row per
                ' line, including blank lines and lines that failed to parse.
                Lines(RowIndex) = NewRow

                ' Only this row is accepted: accepting the whole table resets the grid's rows, and
                ' Mono then commits the open cell again while it is still committing it, over and
                ' over.
                RowArray.AcceptChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Outside Delimited mode Sep stays empty, so cells are joined with nothing between them and
    ''' trimmed padding is not restored. Rows are written over existing lines by index, so Lines
    ''' needs at least as many entries as rows. Lines past the row count are kept.
    ''' </summary>
    Public Sub ParseTableToLines()
        Dim Sep As String = ""
        If Me.Method = TextMethod.Delimited Then
            Sep = Delimiters(0)
        End If

        Dim Index As Integer = 0
        For Each row As DataRow In Table.Rows
            Dim NewRow As String = ""
            For Cell As Integer = 0 To row.ItemArray.Length - 1
                NewRow &= row(Cell) & Sep
            Next
            Lines(Index) = NewRow
            Index += 1
        Next

        ' Marks every row unchanged, so later grid edits are tracked against this state.
        Table.AcceptChanges()
    End Sub

    Public Sub ParseLinesToTable()
        If Not Lines Is Nothing Then
            Dim LineCount As Integer = 0

            'Create table
            Table = Nothing
            ' Each character of Delimiters is a separate split character, e.g. ",;" splits on
            ' either one.
            Dim Sep() As Char = Delimiters
            Table = New DataTable

            ' Maps a fixed-width field index to the most pieces that field has split into in
            ' Hybrid mode on any line so far. Later lines where that field is not split reserve
            ' the same number of cells.
            Dim ColOffset As New Hashtable

            RaiseEvent ProcessStarted(Lines.Length, "Parsing...")

            'Parse
            For Each Line As String In Lines
                RaiseEvent ProcessProgress(LineCount, "Line " & LineCount & " of " & Lines.Length)

                If Not Line Is Nothing Then
                    Try
                        If Me.Method = TextMethod.Delimited Then
                            'Delimited
                            'Double space to Tab
                            If DoubleSpaceToTab Then Line = Line.Replace("  ", vbTab)

                            'Strip quotes
                            If StripQuotes Then Line = Line.Replace(Chr(34), "")

                            'Delimited
                            Dim Splits() As String = Line.Split(Sep)
                            ' Columns are only ever added, named f1, f2 and so on, so the table
                            ' grows to the widest line seen or to MinimumColumns.
                            Dim ColCount As Integer = Math.Max(Splits.Length, MinimumColumns)

                            'Create more columns if needed
                            If Table.Columns.Count < ColCount Then
                                For Counter As Integer = 0 To ColCount - 1
                                    If Table.Columns.Count < Counter + 1 Then
                                        Table.Columns.Add("f" & Counter + 1)
                                    End If
                                Next
                            End If

                            'Create Row
                            Dim tempRow As DataRow = Table.NewRow
                            For Counter As Integer = 0 To Splits.Length - 1
                                ' Null characters are removed and each field is trimmed, e.g. " b
                                ' " gives "b".
                                tempRow(Counter) = Splits(Counter).Replace(vbNullChar, "").Trim
                            Next
                            Table.Rows.Add(tempRow)
                        Else
                            'Fixed-Width
                            'Get columns
                            Dim Cols() As String
                            ' With no FixedWidthCols, each line is cut by its own detected
                            ' pattern, so different lines can be cut at different positions.
                            If Me.FixedWidthCols.Length > 0 Then
                                Cols = Me.FixedWidthCols.Split(",")
                            Else
                                Cols = ParseLineForFixedWidthPattern(Line).Split(",")
                            End If

                            If Cols.Length > 0 Then
                                'Create more columns if needed
                                Dim MaxSplitExtra As Integer = 0
                                ' In Hybrid mode, the number of delimiter characters in the whole
                                ' line bounds the extra columns needed. Two commas add up to two
                                ' columns beyond Cols.Length.
                                If Method = DelimitedFile.TextMethod.Hybrid AndAlso Line.IndexOfAny(Sep) >= 0 Then
                                    MaxSplitExtra = Line.Split(Sep).Length - 1
                                End If

                                If Table.Columns.Count < Cols.Length + MaxSplitExtra Then
                                    For Counter As Integer = 0 To Cols.Length - 1 + MaxSplitExtra
                                        If Table.Columns.Count < Counter + 1 Then
                                            Table.Columns.Add("f" & Counter + 1)
                                        End If
                                    Next
                                End If

                                'Create Row
                                Dim tempRow As DataRow = Table.NewRow
                                Dim RowIndex As Integer = 0
                                For Output As Integer = 0 To Cols.Length - 1
                                    Try
                                        ' Implicit string-to-Integer conversion. Text that is not
                                        ' a number throws, the inner Catch leaves the cell empty,
                                        ' and RowIndex still advances.
                                        Dim Pos As Integer = Cols(Output).Trim
                                        Dim Val As String = ""
                                        If Output + 1 < Cols.Length Then
                                            ' A field's length is the next start minus this start.
                                            ' With "0,10" on a 30-character line, field 0 is
                                            ' Substring(0,10) and field 1 runs from 10 to the end.
                                            ' A start past the line's end throws and leaves the
                                            ' cell empty.
                                            Dim Length As Integer = CInt(Cols(Output + 1).Trim) - Pos
                                            If Line.Length > Pos + Length Then
                                                Val = Line.Substring(Pos, Length).Trim
                                            Else
                                                Val = Line.Substring(Pos).Trim
                                            End If
                                        Else
                                            Val = Line.Substring(Pos).Trim
                                        End If

                                        'Check to see if cell should be treated as a Delimited structure
                                        Dim TreatDelimitedChecker As Boolean = False
                                        If Method = DelimitedFile.TextMethod.Hybrid Then
                                            ' In Hybrid mode, a cell containing any delimiter
                                            ' character is split into consecutive cells.
                                            TreatDelimitedChecker = IIf(Val.IndexOfAny(Sep) >= 0, True, False)
                                        End If

                                        If TreatDelimitedChecker Then
                                            Dim MiniSplits() As String = Val.Split(Sep)
                                            For Each SplitVal In MiniSplits
                                                tempRow(RowIndex) = SplitVal
                                                RowIndex += 1
                                            Next
                                            ' The loop leaves RowIndex one past the last piece,
                                            ' and the shared increment below adds one more. For
                                            ' "x,y" at RowIndex 2, cells 2 and 3 are written,
                                            ' RowIndex drops back to 3 here, and then becomes 4.
                                            RowIndex -= 1

                                            ' Keeps the largest piece count seen for this field so
                                            ' unsplit values on later lines stay aligned.
                                            If Not ColOffset.ContainsKey(Output) Then
                                                ColOffset.Add(Output, MiniSplits.Length)
                                            ElseIf ColOffset(Output) < MiniSplits.Length Then
                                                ColOffset(Output) = MiniSplits.Length
                                            End If
                                        Else
                                            tempRow(RowIndex) = Val

                                            If ColOffset.ContainsKey(Output) Then
                                                'Has been previously set. Need to add empty values for those cells.
                                                For SetToEmpty As Integer = 1 To ColOffset(Output) - 1
                                                    ' With ColOffset 3, cells RowIndex+1 and +2 become
                                                    ' "", then RowIndex moves on by 2 and the shared
                                                    ' increment adds 1.
                                                    tempRow(RowIndex + SetToEmpty) = ""
                                                Next
                                                RowIndex += ColOffset(Output) - 1
                                            End If
                                        End If
                                    Catch Ex As Exception
                                        'Output had error on indexing for some reason
                                    End Try
                                    RowIndex += 1
                                Next

                                'Add Row to Table
                                Table.Rows.Add(tempRow)

                            Else
                                Table.Rows.Add(Table.NewRow)
                            End If

                        End If
                    Catch ex As Exception
                        ' A line that throws still gets an empty row, so row indices stay equal to
                        ' line indices for CommitLineEdit and the index-based edits.
                        Dim EmptyRow As DataRow = Table.NewRow
                        Table.Rows.Add(EmptyRow)
                    End Try
                Else
                    'Blank line
                    Dim EmptyRow As DataRow = Table.NewRow
                    ' Nothing entries also get an empty row to keep rows and lines in step.
                    Table.Rows.Add(EmptyRow)
                End If

                'Increment
                LineCount += 1
            Next


            'End
            Table.AcceptChanges()

            ' ProcessEnded comes before TableChanged, after the new table has been accepted.
            RaiseEvent ProcessEnded()

            RaiseEvent TableChanged()
        End If
    End Sub

    ''' <summary>
    ''' Returns comma-separated start positions beginning with "0". A new field starts at the first
    ''' non-space after two or more spaces, counted from the first letter or digit. "ab  cd   ef"
    ''' gives "0,4,9". Single spaces never split, and a line with no ASCII letter or digit gives
    ''' "0".
    ''' </summary>
    Public Function ParseLineForFixedWidthPattern(ByVal Line As String) As String
        ' Lower-casing lets the lower-case search set also match upper-case ASCII letters.
        Line = Line.ToLower
        Dim LastCharWasSpace As Boolean = False
        Dim LastCharWas2Space As Boolean = False

        Dim Pattern As String = "0"

        Dim FirstCharacter As Integer = Line.IndexOfAny("abcdefghijklmnopqrstuvwxyz0123456789".ToCharArray)
        If FirstCharacter >= 0 Then
            For CharCount As Integer = FirstCharacter To Line.Length - 1
                If Line.Substring(CharCount, 1) = " " Then
                    If LastCharWasSpace Then
                        LastCharWas2Space = True
                    Else
                        LastCharWasSpace = True
                    End If
                Else
                    If LastCharWas2Space Then
                        'New field
                        Pattern &= "," & CharCount
                    End If
                    LastCharWas2Space = False
                    LastCharWasSpace = False
                End If
            Next
        End If

        Return Pattern
    End Function

    ''' <summary>
    ''' Votes over the patterns of the first 50 entries and returns the most frequent one, or "" if
    ''' none of them is non-Nothing. Because the comparison is strictly greater, a tie goes to
    ''' whichever pattern the Hashtable enumerates first, and that order is not defined.
    ''' </summary>
    Public Function ParseForFixedWidthPattern() As String
        Dim WorkLines() As String = Me.Lines

        Dim Pattern As String = ""
        Dim PatternFrequency As New Hashtable

        'Loop for Pattern Frequencies
        Const MaxLines As Integer = 50
        ' CurrLine counts Nothing entries too, so they use up part of the 50-line window without
        ' voting.
        Dim CurrLine As Integer = 1
        For Each Line As String In WorkLines
            If CurrLine > MaxLines Then Exit For
            If Not Line Is Nothing Then
                Dim LinePattern As String = ParseLineForFixedWidthPattern(Line)
                If PatternFrequency.ContainsKey(LinePattern) Then
                    PatternFrequency(LinePattern) += 1
                Else
                    PatternFrequency.Add(LinePattern, 1)
                End If
            End If
            CurrLine += 1
        Next

        'Get most popular Pattern
        If PatternFrequency.Count > 0 Then
            Dim Frequency As Integer = 0
            Dim Pointer As IDictionaryEnumerator = PatternFrequency.GetEnumerator
            Do While Pointer.MoveNext
                If Pointer.Value > Frequency Then
                    Pattern = Pointer.Key
                    Frequency = Pointer.Value
                End If
            Loop
        End If

        Return Pattern
    End Function

    ''' <summary>
    ''' Applies the positions to every line, then logs e.g. positions 5 and 10 with "," as
    ''' "delimiterat;5 10;,". It takes no undo snapshot and does not reparse, so callers must run
    ''' ParseLinesToTable.
    ''' </summary>
    Public Sub InsertDelimiterAt(ByVal CharPos As List(Of Integer), ByVal Delimiter As String)
        Dim FullIndex As String = ""
        For i As Integer = 0 To Lines.Length - 1
            Lines(i) = InsertDelimiterAt(Lines(i), CharPos, Delimiter)
        Next
        For Each Pos As Integer In CharPos
            FullIndex &= Pos & " "
        Next
        _Actions &= "delimiterat;" & FullIndex.Trim & ";" & Delimiter & vbCrLf
    End Sub

    ''' <summary>
    ''' Changes one line only and writes nothing to Actions.
    ''' </summary>
    Public Sub InsertDelimiterAt(ByVal LineIndex As Integer, ByVal CharPos As List(Of Integer), ByVal Delimiter As String)
        Lines(LineIndex) = InsertDelimiterAt(Lines(LineIndex), CharPos, Delimiter)
    End Sub

    ''' <summary>
    ''' Positions refer to the original line: offset adds each inserted length. "abcdef" with {2,4}
    ''' and "," gives "ab,cdef" and then "ab,cd,ef". Positions must be ascending, and insertion
    ''' stops at the first one at or past the current end.
    ''' </summary>
    Public Function InsertDelimiterAt(ByVal Line As String, ByVal CharPos As List(Of Integer), ByVal Delimiter As String) As String
        Dim offset As Integer = 0
        If Not Line Is Nothing Then
            For Each Pos As Integer In CharPos
                If (Pos + offset) >= Line.Length Then Exit For
                Line = Line.Insert(Pos + offset, Delimiter)
                offset += Delimiter.Length
            Next
        End If
        Return Line
    End Function


#End Region

#Region "Public Methods"
    ''' <summary>
    ''' f and r are escaped before use, but the log keeps them raw with ";" stored as "\d". Replay
    ''' escapes them again to the same values, e.g. "a;b" is logged as "a\db". A batch call skips
    ''' both the undo snapshot and the reparse.
    ''' </summary>
    Public Sub FindAndReplace(ByVal f As String, ByVal r As String, ByVal ReplaceMethod As FindAndReplaceMethod, Optional ByVal IsBatch As Boolean = False)
        If Not IsBatch Then SaveUndoStep()

        Dim find As String = EscapeChars(f)
        Dim replace As String = EscapeChars(r)

        'Actions
        Dim FRAction As String = ""
        If ReplaceMethod = FindAndReplaceMethod.OnePerLine Then
            FRAction &= "replace1;"
            'Replace all within the same Line
            Dim FirstPassOver As Boolean = True 'Does nothing just makes debugging simpler
            For i As Integer = 0 To Me.Lines.Length - 1
                If FirstPassOver Then FirstPassOver = False
                If Me.Lines(i) Is Nothing Then Continue For
                ' Only the first occurrence in each line is replaced, e.g. "a-b-c" with "-" to "+"
                ' gives "a+b-c".
                Dim FoundIndex As Integer = Me.Lines(i).IndexOf(find)
                If FoundIndex >= 0 Then
                    Me.Lines(i) = Me.Lines(i).Remove(FoundIndex, find.Length).Insert(FoundIndex, replace)
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.Overall Then
            FRAction &= "replace;"
            'Replace all Overall
            Dim NewString As String = ""
            For Each Line As String In Lines
                NewString &= Line & vbCrLf
            Next
            NewString = NewString.Replace(find, replace)
            Me.Clear()
            Me.AddText(NewString)
        ElseIf ReplaceMethod = FindAndReplaceMethod.LineMatch Then
            FRAction &= "line;"
            'Replace entire line only
            Dim NewString As String = ""
            For Each Line As String In Lines
                ' Whole-line equality only. With an empty replace the matching line is dropped,
                ' otherwise the whole line is replaced.
                If Line = find Then
                    'Replace, if replace is not empty, or just leave it
                    If replace <> "" Then NewString &= replace & vbCrLf
                Else
                    'Normal
                    NewString &= Line & vbCrLf
                End If
            Next
            Me.Clear()
            Me.AddText(NewString)
        ElseIf ReplaceMethod = FindAndReplaceMethod.StartsWith Then
            FRAction &= "startswith;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing AndAlso Me.Lines(i).StartsWith(find) Then
                    ' Only the leading occurrence is swapped, once per line.
                    Me.Lines(i) = Me.Lines(i).Remove(0, find.Length).Insert(0, replace)
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.EndsWith Then
            FRAction &= "endswith;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing AndAlso Me.Lines(i).EndsWith(find) Then
                    ' Remove keeps everything before the suffix, and then replace is appended.
                    Me.Lines(i) = Me.Lines(i).Remove(Me.Lines(i).Length - find.Length) & replace
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.TrimBoth Then
            FRAction &= "trim;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing Then
                    Me.Lines(i) = Me.Lines(i).Trim(CChar(find))
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.TrimLeft Then
            FRAction &= "trimleft;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing Then
                    Me.Lines(i) = Me.Lines(i).TrimStart(CChar(find))
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.TrimRight Then
            FRAction &= "trimright;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing Then
                    Me.Lines(i) = Me.Lines(i).TrimEnd(CChar(find))
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.Regex Then
            FRAction &= "regex;"
            For i As Integer = 0 To Me.Lines.Length - 1
                If Not Me.Lines(i) Is Nothing Then
                    ' find has already been through EscapeChars, so \d, \s, \t, \n and \\ reach
                    ' the regex engine as ';', a space, a tab, CRLF and a single backslash. A
                    ' pattern "\d+" therefore matches runs of semicolons. The replace text may use
                    ' group references such as $1.
                    Me.Lines(i) = System.Text.RegularExpressions.Regex.Replace(Me.Lines(i), find, replace)
                End If
            Next
        ElseIf ReplaceMethod = FindAndReplaceMethod.DeleteLineRegex Then
            FRAction &= "lineregex;"
            Dim NewString As String = ""
            For Each Line As String In Lines
                If Not Line Is Nothing Then
                    ' Matching lines are dropped or replaced by the replace text, and Nothing
                    ' entries are dropped entirely.
                    If System.Text.RegularExpressions.Regex.IsMatch(Line, find) Then
                        If replace <> "" Then NewString &= replace & vbCrLf
                    Else
                        NewString &= Line & vbCrLf
                    End If
                End If
            Next
            Me.Clear()
            Me.AddText(NewString)
        End If

        'Add to running actions list
        If RecordActions Then
            ' Semicolons in the arguments are stored as "\d" so they do not break ApplyMacro's
            ' split. The trailing ";" gives a fourth, empty field.
            FRAction &= f.Replace(";", "\d") & ";" & r.Replace(";", "\d") & ";"
            FRAction &= vbCrLf
            _Actions &= FRAction
        End If

        'End
        If Not IsBatch Then ParseLinesToTable()

    End Sub

    Private Sub SaveUndoStep()
        ' Clone copies the array, so later in-place edits to Lines leave the snapshot unchanged.
        Me.UndoLines = If(Me.Lines Is Nothing, Nothing, CType(Me.Lines.Clone(), String()))
    End Sub

    Public Sub Undo()
        ' Nothing until the first non-batch edit, in which case Undo does nothing.
        If Me.UndoLines Is Nothing Then Return
        Me.Lines = Me.UndoLines
        ParseLinesToTable()
    End Sub

    ''' <summary>
    ''' Keys are zero-based line indices and must be boxed Integers, because a key of another
    ''' numeric type does not match. Row and line indices are equal, so grid selections map
    ''' directly.
    ''' </summary>
    Public Sub DeleteLines(ByVal RowIndexesToDelete As Hashtable)
        Dim FinalLines As String = ""
        Dim RowIndex As Integer = 0
        For Each Line As String In Lines
            If Not RowIndexesToDelete.Contains(RowIndex) Then FinalLines &= Line & vbCrLf
            RowIndex += 1
        Next

        ' The snapshot is taken before Clear, so Undo restores the lines as they were before the
        ' deletion.
        SaveUndoStep()
        ' Re-adding the CRLF-joined text leaves a trailing empty line.
        Clear()
        AddText(FinalLines)
        ParseLinesToTable()
    End Sub

    Public Sub SubstringLines(ByVal StartLine As Integer, ByVal Length As Integer)
        Dim FinalLines As String = ""
        Dim RowIndex As Integer = 0
        For Each Line As String In Lines
            If RowIndex >= StartLine And RowIndex < StartLine + Length Then FinalLines &= Line & vbCrLf
            RowIndex += 1
        Next

        SaveUndoStep()
        Clear()
        AddText(FinalLines)
        ParseLinesToTable()
    End Sub

    ''' <summary>
    ''' Deletes Lines which are "like" the selected row
    ''' </summary>
    Public Sub DeleteLinesLike(ByVal RowIndex As Integer)
        ' The row's full text is deleted as an exact line match, so every identical line goes with
        ' it.
        ' Backslashes are doubled, so the escapes that the match goes through give back the line as it is.
        DeleteLinesIfMatch(Me.Lines(RowIndex).Replace("\", "\\"), False)
    End Sub

    ''' <summary>
    ''' Deletes lines that match exactly or using regex
    ''' </summary>
    Public Sub DeleteLinesIfMatch(ByVal Match As String, Optional ByVal isRegex As Boolean = False)
        ' The regex path adds ^ and $ so the whole line must match. Both paths take an undo
        ' snapshot and reparse, because IsBatch is False.
        If isRegex Then
            Me.FindAndReplace("^" & Match & "$", "", FindAndReplaceMethod.DeleteLineRegex, False)
        Else
            'Replace entire line only
            Me.FindAndReplace(Match, "", FindAndReplaceMethod.LineMatch, False)
        End If
    End Sub

    'Macros
    Public Sub ApplyMacro(ByVal FilePath As String)
        ' Splitting on CR and then trimming removes each LF. Lines need at least keyword, find and
        ' replace fields, and unknown keywords are skipped. Replays run in batch mode, so there is
        ' no undo snapshot and only one reparse at the end. Replayed steps are appended to Actions
        ' again.
        For Each Line As String In My.Computer.FileSystem.ReadAllText(FilePath, System.Text.Encoding.Default).Trim.Split(vbCr)
            Dim FunctionValues() As String = Line.Trim.Split(";")
            If FunctionValues.Length >= 3 Then
                If FunctionValues(0) = "replace" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.Overall, True)

                ElseIf FunctionValues(0) = "replace1" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.OnePerLine, True)
                ElseIf FunctionValues(0) = "startswith" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.StartsWith, True)
                ElseIf FunctionValues(0) = "endswith" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.EndsWith, True)
                ElseIf FunctionValues(0) = "trim" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.TrimBoth, True)
                ElseIf FunctionValues(0) = "trimleft" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.TrimLeft, True)
                ElseIf FunctionValues(0) = "trimright" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.TrimRight, True)
                ElseIf FunctionValues(0) = "regex" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.Regex, True)
                ElseIf FunctionValues(0) = "line" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.LineMatch, True)
                ElseIf FunctionValues(0) = "lineregex" Then
                    FindAndReplace(FunctionValues(1), FunctionValues(2), FindAndReplaceMethod.DeleteLineRegex, True)
                ElseIf FunctionValues(0) = "delimiterat" Then
                    ' Positions are space-separated, and pieces that are not numeric, including
                    ' empty ones from doubled spaces, are skipped.
                    Dim Pos As String() = EscapeChars(FunctionValues(1)).Split(Space(1))
                    Dim CharPos As New List(Of Integer)
                    For Each pStr In Pos
                        If IsNumeric(pStr) Then
                            CharPos.Add(pStr)
                        End If
                    Next
                    If CharPos.Count > 0 Then
                        ' The delimiter is escaped, so "\t" in the macro inserts a tab.
                        InsertDelimiterAt(CharPos, EscapeChars(FunctionValues(2)))
                    End If
                End If
            End If
        Next

        ' The only reparse for the whole macro, made after every batch step has changed Lines.
        ParseLinesToTable()
    End Sub
#End Region

End Class
End Namespace
