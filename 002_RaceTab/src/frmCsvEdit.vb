' Gives a text box editor for delimited source text, with two-space Tab indenting and
' find-and-replace, and records each replace as a line in the public Actions log. That log can be
' saved as a macro file and later replayed, with each replayed line going back through
' FindAndReplace and so being logged again. Only the Finish tile hands the edited text back,
' through SourceEdited; Back and Cancel just close the form.
Namespace RaceTab
Public Class frmCsvEdit
    Public Event SourceEdited(ByVal Text As String)
    ''' <summary>
    ''' Macro log, one record per line in the form "replace;find;replace;" or
    ''' "replace1;find;replace;", saved as-is by mnuSaveMacro.
    ''' </summary>
    Public Actions As String = ""
    Private Settings As New RaceTabSettings

    Private Sub txtSource_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSource.KeyPress
        'Use tab to indent
        If e.KeyChar = vbTab Then
            ' With a selection, every line touched by it gets two leading spaces; e.g. "ab" CR LF
            ' "cd" fully selected (Start 0, end 6) becomes "  ab" CR LF "  cd" with selection
            ' start 2 and length 8.
            If txtSource.SelectionLength > 0 Then
                Dim Start As Integer = txtSource.SelectionStart
                Dim Length As Integer = txtSource.SelectionStart + txtSource.SelectionLength
                Dim LineStart As Integer = 0
                ' LineStart moves past the CR LF before the selection so indenting begins at the
                ' start of the first selected line; the +2 skips both characters.
                If txtSource.Text.IndexOf(vbNewLine) >= 0 AndAlso Start > txtSource.Text.IndexOf(vbNewLine) Then LineStart = txtSource.Text.Substring(0, Start).LastIndexOf(vbNewLine) + 2
                ' Splitting on CR alone leaves a leading LF on every later line, which the loop
                ' strips before re-joining with vbNewLine.
                Dim Lines() As String = txtSource.Text.Substring(LineStart, Length - LineStart).Split(Chr(13))
                Dim NewText As String = ""
                Dim NewLength As Integer = txtSource.SelectionLength
                For i As Integer = 0 To Lines.Length - 1
                    Dim NewLine As String = ""
                    If Lines(i).Length > 0 And i > 0 Then
                        NewLine = Lines(i).Substring(1)
                        ' The first line's two spaces are offset by moving SelectionStart by 2, so
                        ' only later lines lengthen the selection.
                        NewLength += 2
                    Else
                        NewLine = Lines(i)
                    End If
                    NewText &= "  " & NewLine
                    If i < Lines.Length - 1 Then NewText &= vbNewLine
                Next
                txtSource.Text = txtSource.Text.Remove(LineStart, Length - LineStart)
                txtSource.Text = txtSource.Text.Insert(LineStart, NewText)
                txtSource.SelectionStart = Start + 2
                txtSource.SelectionLength = NewLength
            Else
                Dim OldPos As Integer = txtSource.SelectionStart
                txtSource.Text = txtSource.Text.Insert(txtSource.SelectionStart, "  ")
                ' The caret goes after the two inserted spaces.
                txtSource.SelectionStart = OldPos + 2
            End If
            ' Marks the key as handled so the Tab character itself is not also inserted.
            e.Handled = True
        End If
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        FindAndReplace(txtFind.Text, txtReplace.Text, chkOnePerLine.Checked)
    End Sub

    Private Sub FindAndReplace(ByVal f As String, ByVal r As String, ByVal OnePerLine As Boolean)
        ' Both strings go through DelimitedFile.EscapeChars before matching, while the unescaped f
        ' and r are what get logged.
        Dim Find As String = EscapeChars(f)
        Dim Replace As String = EscapeChars(r)
        If OnePerLine Then
            Actions &= "replace1;"
            Dim Text As String = txtSource.Text
            Dim NewText As String = ""
            Dim lines() As String = Text.Split(Chr(13))
            Dim indent As Boolean = True
            For Each line As String In lines
                ' Every line after the first still starts with the LF left by splitting on CR, so
                ' one character is dropped.
                If indent = False Then line = line.Substring(1) Else indent = False
                Dim StartAt As Integer = line.IndexOf(Find)
                ' Only the first match on each line is replaced in this mode.
                If StartAt >= 0 Then line = line.Remove(StartAt, Find.Length).Insert(StartAt, Replace)
                NewText &= line & vbNewLine
            Next
            ' Removes the trailing CR LF added after the last line.
            If lines.Length > 0 Then NewText = NewText.Substring(0, NewText.Length - 2)
            txtSource.Text = NewText
        Else
            Actions &= "replace;"
            txtSource.Text = txtSource.Text.Replace(Find, Replace)
        End If
        ' Semicolons in the find and replace text are written as \d so they cannot split the
        ' record's fields when it is loaded.
        Actions &= f.Replace(";", "\d") & ";" & r.Replace(";", "\d") & ";"
        Actions &= vbNewLine
    End Sub

    Private Function EscapeChars(ByVal Input As String) As String
        Return DelimitedFile.EscapeChars(Input)
    End Function

    Private Sub mnuSaveMacro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveMacro.Click
        If Actions.Length > 0 Then
            Dim f As New SaveFileDialog
            f.InitialDirectory = Settings.MacrosFolder
            f.Filter = "Text File (*.txt)|*.txt"
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(f.FileName, Actions, False, System.Text.Encoding.Default)
            End If
        Else
            MessageBox.Show("No actions have yet been done on this file.")
        End If
    End Sub

    Private Sub mnuLoadMacro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadMacro.Click
        Dim f As New OpenFileDialog
        f.InitialDirectory = Settings.MacrosFolder
        f.Filter = "Text File (*.txt)|*.txt"
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Trim on each line below removes the LF left by splitting on CR; the trailing
            ' semicolon yields a fourth empty field, so valid records have at least three.
            Dim Lines() As String = My.Computer.FileSystem.ReadAllText(f.FileName, System.Text.Encoding.Default).Trim.Split(Chr(13))
            For Each line As String In Lines
                Dim Words() As String = line.Trim.Split(";"c)
                If Words.Length >= 3 Then
                    If Words(0) = "replace" Then
                        FindAndReplace(Words(1), Words(2), False)
                    ElseIf Words(0) = "replace1" Then
                        FindAndReplace(Words(1), Words(2), True)
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnCancel_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnCancel.ClickTile
        Me.Close()
    End Sub

    Private Sub btnFinish_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnFinish.ClickTile
        ' The edited text is only passed on here; closing by any other tile discards it.
        RaiseEvent SourceEdited(txtSource.Text)
        Me.Close()
    End Sub
End Class
End Namespace
