' Lets the user edit a list of bib numbers, one per line, in a rich text box. It checks each line
' against the meet's athletes and draws place numbers beside the lines in a picture box. Each
' caret move looks up the caret's line, and when the caret changes line, both the line left and
' the new line are checked again for unknown or repeated bibs. Problem lines are kept in
' LinesWithErrors by zero-based line number, and the gutter drawing colours those numbers. Meet,
' Daddy and CurrentEvent must be set before the form loads and is shown.
Namespace RaceTab
Public Class frmEditBibNumbers

    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' Zero-based line the caret was on at the last line change; CurrentLineChanged checks this
    ''' line again when the caret leaves it.
    ''' </summary>
    Private LastLineNumber As Integer = 0
    Public Meet As Meet
    Public Daddy As frmMain
    Public CurrentEvent As MeetEvent
    Public CurrentRound As Integer = 1
    Public CurrentHeat As Integer = 1
    ''' <summary>
    ''' Key is the zero-based line number as text; Fuchsia marks a bib not found, Red a repeat. A
    ''' line keeps the first brush added until MatchFound removes it.
    ''' </summary>
    Private LinesWithErrors As New System.Collections.Hashtable 'line number ==> Brush to use
    ''' <summary>
    ''' Text given to the constructor, put back by Revert.
    ''' </summary>
    Private OriginalString As String = ""

    ''' <summary>
    ''' StartingAt is zero-based: a start place of 1 in numPlaceStart is sent as 0.
    ''' </summary>
    Event ImportBibNumbers(ByVal str As String, ByVal StartingAt As Integer)

    Public Sub New(ByVal str As String)
        InitializeComponent()
        If str.Length > 0 Then
            RichTextBox1.Text = str
        Else
            RichTextBox1.Text = vbNewLine & vbNewLine & vbNewLine
        End If
        Me.OriginalString = str
    End Sub

    Private Sub frmEditBibNumbers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Daddy.TrackAnalytics("Feature", "Edit Bibs", 0)
        Me.IsLoaded = True
    End Sub

    Private Sub frmEditBibNumbers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.lblEvent.Text = Me.CurrentEvent.Name
    End Sub

    Private Sub RichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
        ' Only digits, Enter (13), Backspace (8) and '.' (46) get through; every other key is
        ' swallowed.
        If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Convert.ToChar(13) And e.KeyChar <> Convert.ToChar(8) And e.KeyChar <> Convert.ToChar(46) Then
            e.Handled = True
        Else
            ' Of the codes tested here only Enter and '.' can reach this branch; either one checks
            ' the line last recorded by CurrentLineChanged.
            If e.KeyChar = Convert.ToChar(13) Or e.KeyChar = Convert.ToChar(38) Or e.KeyChar = Convert.ToChar(40) Or e.KeyChar = Convert.ToChar(46) Then
                Me.VerifyBibNo(Me.LastLineNumber, True)
            End If
        End If
    End Sub

    Private Sub RichTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        ' A paste (Ctrl+V or Shift+Insert) is taken as plain text, so each pasted bib stays on its own line.
        If (e.Control AndAlso e.KeyCode = Keys.V) OrElse (e.Shift AndAlso e.KeyCode = Keys.Insert) Then
            ' Pasted text does not pass through the KeyPress filter; if the clipboard holds no
            ' text, the paste does nothing.
            If Clipboard.ContainsText() Then RichTextBox1.SelectedText = Clipboard.GetText()
            e.Handled = True
        End If
    End Sub

    Private Sub numPlaceStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPlaceStart.ValueChanged
        ' Changes made before Load has run, while the form is still being set up, draw nothing.
        If Me.IsLoaded Then
            DrawRichTextBoxLineNumbers(PictureBox1.CreateGraphics())
        End If
    End Sub

    Private Sub mnuInsertTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertTime.Click
        ' Inserts an empty line at the caret by rebuilding the whole text.
        Me.RichTextBox1.Text = Me.RichTextBox1.Text.Insert(Me.RichTextBox1.SelectionStart, vbNewLine)
    End Sub

    Private Sub ResetNote()
        Me.lblNote.ForeColor = Color.Black
    End Sub

    Private Sub NoBibFound(ByVal LineNumber As Integer)
        Me.lblNote.Text = "NOT FOUND"
        Me.lblNote.ForeColor = Color.Red
        ' Only the first mark for a line is kept, so a line already marked as a repeat stays red.
        If Me.LinesWithErrors.ContainsKey(LineNumber.ToString) = False Then
            Me.LinesWithErrors.Add(LineNumber.ToString, Brushes.Fuchsia)
        End If
        ' Draws at once on the gutter rather than waiting for a Paint.
        DrawRichTextBoxLineNumbers(PictureBox1.CreateGraphics())
    End Sub

    Private Sub DuplicateFound(LineNumber As Integer)
        ' Leaves the note's text as it was and only turns it red.
        Me.lblNote.ForeColor = Color.Red
        If Me.LinesWithErrors.ContainsKey(LineNumber.ToString) = False Then
            Me.LinesWithErrors.Add(LineNumber.ToString, Brushes.Red)
        End If
        DrawRichTextBoxLineNumbers(PictureBox1.CreateGraphics())
    End Sub

    Private Sub MatchFound(ByVal str As String, ByVal LineNumber As Integer)
        Me.lblNote.Text = str
        Me.lblNote.ForeColor = Color.Black
        ' Clears any mark on the line, whether fuchsia or red.
        Me.LinesWithErrors.Remove(LineNumber.ToString)
        DrawRichTextBoxLineNumbers(PictureBox1.CreateGraphics())
    End Sub

    Private Sub VerifyBibNo(Optional ByVal LineNumber As Integer = 0, Optional ByVal UpdateNote As Boolean = True)
        If LineNumber = 0 Then LineNumber = Me.RichTextBox1.GetLineFromCharIndex(Me.RichTextBox1.SelectionStart)
        Dim TT As String = GetLineText(LineNumber)
        If IsNumeric(TT) Then
            ' An ID of 0 means no athlete has this bib.
            If Me.Meet.Athlete_GetIDByBib(TT) = 0 Then
                Beep()
                ' The beep sounds even when UpdateNote is False; only the not-found mark is
                ' skipped, while a repeat below is still marked.
                If UpdateNote Then Me.NoBibFound(LineNumber)
            Else
                ' The bib must have no digit or dot before or after it to match (the end of the text, on
                ' the last line, counts as after it), so it is not found inside a longer number. For
                ' example, with text "7\n17\n7" and TT "7", Split returns three pieces, so more than two
                ' pieces means the bib appears at least twice.
                Dim R As New System.Text.RegularExpressions.Regex("(?<![0-9.])" & System.Text.RegularExpressions.Regex.Escape(TT) & "(?![0-9.])")
                Dim arr() As String = R.Split(Me.RichTextBox1.Text)
                If arr.Length > 2 Then
                    Beep()
                    Beep()
                    Me.DuplicateFound(LineNumber)
                End If
            End If
        End If
    End Sub

    Private Sub TextSelectionChanged()

        ' GetLineText(0) reads the caret's line.
        Dim TT As String = GetLineText(0)
        Dim CurrentLineNumber As Integer = Me.RichTextBox1.GetLineFromCharIndex(Me.RichTextBox1.SelectionStart)
        If IsNumeric(TT) Then
            Dim intID As Integer = Me.Meet.Athlete_GetIDByBib(TT)
            If intID <> 0 Then
                Dim A As Athlete = Me.Meet.Athlete_Get(intID)
                Me.MatchFound(A.LastName & ", " & A.FirstName & " (" & A.TeamName & ")", CurrentLineNumber)
            End If
        Else
            ' A line that is not a number, empty ones included, is marked not found; a number with
            ' no athlete is left to VerifyBibNo.
            Me.NoBibFound(CurrentLineNumber)
        End If

        If Me.LastLineNumber <> CurrentLineNumber Then
            Me.CurrentLineChanged()
        End If

    End Sub

    Private Sub CurrentLineChanged()
        Me.ResetNote()

        Dim CurrentLineNumber As Integer = Me.RichTextBox1.GetLineFromCharIndex(Me.RichTextBox1.SelectionStart)
        ' The line left is checked without changing the note, then the new line is checked with
        ' it, so the note ends up about the caret's line.
        Me.VerifyBibNo(Me.LastLineNumber, False)
        Me.VerifyBibNo(CurrentLineNumber)

        Me.LastLineNumber = CurrentLineNumber
    End Sub

    Private Function GetLineText(Optional ByVal LineNumber As Integer = 0) As String
        Dim results As String

        If LineNumber = 0 Then LineNumber = Me.RichTextBox1.GetLineFromCharIndex(Me.RichTextBox1.SelectionStart)

        Dim start As Integer = -1
        Dim [stop] As Integer = -1

        ' Get the char index from the beginning of the current line. 
        start = Me.RichTextBox1.GetFirstCharIndexFromLine(LineNumber)
        If start >= 0 Then
            ' Get the char index of the end of the current line and subtract
            ' the beginning of the current line to get its length.
            [stop] = Me.RichTextBox1.Text.IndexOfAny(CType(vbNewLine & vbLf & vbCr & vbCrLf & vbNullChar & " ", Char()), start)
            ' The last line has no line break after it and ends with the text.
            If [stop] < 0 Then [stop] = Me.RichTextBox1.Text.Length
            ' An empty line gives stop equal to start and so returns an empty string.
            If start >= 0 And [stop] > 0 And [stop] > start Then
                results = Me.RichTextBox1.Text.Substring(start, [stop] - start).Trim
            Else
                results = ""
            End If

        Else
            ' A line past the end of the text has no first character index.
            results = ""
        End If

        Return results
    End Function

    Private Sub RichTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        Me.TextSelectionChanged()
    End Sub

    Private Sub DrawRichTextBoxLineNumbers(ByRef g As Graphics)
        Dim fltYPos As Single
        With RichTextBox1
            ' With fewer than three lines there is no line 2 to measure by, so the font's height is taken.
            Dim fltLineHeight As Single = If(.GetFirstCharIndexFromLine(2) < 0, .Font.Height, .GetPositionFromCharIndex(.GetFirstCharIndexFromLine(2)).Y - .GetPositionFromCharIndex(.GetFirstCharIndexFromLine(1)).Y)

            ' With a zero height fltYPos would stop growing and the loop would never reach the
            ' bottom.
            If fltLineHeight = 0 Then
                Exit Sub
            End If

            ' The character a third of a line below the top of the drawn area gives the first line
            ' visible in the text box.
            Dim index As Integer = .GetCharIndexFromPosition(New Point(0, CInt(g.VisibleClipBounds.Y + (fltLineHeight / 3))))
            Dim firstLine As Integer = .GetLineFromCharIndex(index)
            Dim TopCoord As Integer = .GetPositionFromCharIndex(index).Y
            g.Clear(Control.DefaultBackColor)

            Dim I As Integer = firstLine
            While fltYPos < g.VisibleClipBounds.Y + g.VisibleClipBounds.Height
                Dim keyString As String = (I + Me.numPlaceStart.Value - 1).ToString
                Dim txtBrush As Brush = Brushes.DarkBlue
                Dim theFont As Font = .Font
                If Me.LinesWithErrors.ContainsKey((I - 1).ToString) Then
                    txtBrush = Me.LinesWithErrors((I - 1).ToString)
                    theFont = New Font(.Font, FontStyle.Bold)
                End If
                ' The first pass, with I = firstLine, draws one row above the top; fltYPos starts
                ' at 0, so the loop always runs at least once.
                fltYPos = TopCoord + 2 + (fltLineHeight * (I - firstLine - 1))

                ' Numbers are right-aligned 10 pixels from the gutter's right edge, measured in
                ' the regular font even when drawn bold.
                g.DrawString(keyString, _
                             theFont, _
                             txtBrush, _
                             PictureBox1.Width - g.MeasureString(keyString, .Font).Width - 10, _
                             fltYPos)
                I += 1
            End While
        End With
    End Sub

    Private Sub r_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Resize
        'Force a repaint of the PictureBox
        PictureBox1.Invalidate()
    End Sub

    Private Sub r_VScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.VScroll
        'Force a repaint of the PictureBox
        PictureBox1.Invalidate()
    End Sub

    Private Sub p_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Only rows inside the clip area of this paint are drawn.
        DrawRichTextBoxLineNumbers(e.Graphics)
    End Sub


    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnFinish_ClickTile(ByVal Tile As LiveTileItem) Handles btnFinish.ClickTile
        ' Handlers get the raw text, blank and unchecked lines included.
        RaiseEvent ImportBibNumbers(Me.RichTextBox1.Text, CInt(Me.numPlaceStart.Value - 1))
        Me.Close()
    End Sub

    Private Sub btnClear_ClickTile(ByVal Tile As LiveTileItem) Handles btnClear.ClickTile
        Me.RichTextBox1.Text = ""
    End Sub

    Private Sub btnRevert_ClickTile(ByVal Tile As LiveTileItem) Handles btnRevert.ClickTile
        ' Puts back the constructor's text, which may be empty even though the box started with
        ' three line breaks.
        Me.RichTextBox1.Text = Me.OriginalString
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
    End Sub
End Class
End Namespace
