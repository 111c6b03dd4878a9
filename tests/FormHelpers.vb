Imports System.Reflection

''' <summary>What the tests that drive the program's forms share.</summary>
Public Module FormHelpers
    ''' <summary>Calls a method of the form (or one of its base classes) that the tests can't reach otherwise.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        Return m.Invoke(target, args)
    End Function

    Public Function Find(ByVal frm As Control, ByVal name As String) As Object
        Return frm.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Clicks a cell of a grid with the mouse (row -1 is the grid's new-row line).</summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer)
        If row = -1 Then row = grid.NewRowIndex
        Dim r = grid.GetCellDisplayRectangle(grid.Columns(column).Index, row, False)
        CallPrivate(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
    End Sub

    ''' <summary>Types into the current cell of a grid (a key starts the edit where a click does not) and presses Enter.</summary>
    Public Sub TypeAndEnter(ByVal grid As DataGridView, ByVal text As String)
        If grid.EditingControl Is Nothing Then grid.BeginEdit(True)
        grid.EditingControl.Text = text
        CallPrivate(grid, "ProcessDialogKey", Keys.Enter)
    End Sub

    ''' <summary>
    ''' Types a key as the keyboard does (as SendKeys writes it, so "^v" is Ctrl+V), into the control that has the focus (Mono's SendKeys types only into an
    ''' active window, and no window manager makes one here).
    ''' </summary>
    Public Sub TypeKey(ByVal frm As Form, ByVal key As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static
        GetType(SendKeys).GetMethod("Parse", flags).Invoke(Nothing, {key})
        Dim keys = CType(GetType(SendKeys).GetField("keys", flags).GetValue(Nothing), Queue)
        GetType(SendKeys).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("SendInput", flags).Invoke(Nothing, {frm.Handle, keys})
        keys.Clear()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>A main window on the meet with settings of its own, shown, for the screens that open inside it.</summary>
    Public Function ShownMain(ByVal m As Meet) As frmMain
        Dim s As New RaceTabSettings()
        s.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-main-" & Guid.NewGuid.ToString("N"))
        s.UpdateSchema()
        Dim main As New frmMain With {.Meet = m, .Settings = s}
        ShowAndSettle(main)
        Return main
    End Function

    ''' <summary>Shows the form and lets its Load and Shown handlers run.</summary>
    Public Sub ShowAndSettle(ByVal frm As Form)
        frm.Show()
        For i = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal box the program opens (a name box, a file dialog, a message): types the text into its
    ''' text or file-name box and presses its default button. Disposing the timer it gives back stops it waiting.
    ''' </summary>
    Public Function AnswerNextDialog(ByVal text As String) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                               If dlg Is Nothing Then Return
                               t.Dispose()
                               Dim box = AllControls(dlg).FirstOrDefault(Function(c) c.GetType() Is GetType(TextBox) OrElse (c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                               If box IsNot Nothing Then box.Text = text
                               If dlg.AcceptButton IsNot Nothing Then dlg.AcceptButton.PerformClick() Else dlg.Close()
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Closes the next modal box the program opens without answering it, as Escape or its close box does.</summary>
    Public Function CloseNextDialog() As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                               If dlg IsNot Nothing Then t.Dispose() : dlg.Close()
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Clicks the button of the next modal box the program opens that has this text, or its first button when none has.</summary>
    Public Function ClickNextDialogButton(ByVal text As String) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                               If dlg Is Nothing Then Return
                               t.Dispose()
                               Dim buttons = dlg.Controls.OfType(Of Button)()
                               Dim button = If(buttons.FirstOrDefault(Function(b) b.Text = text), buttons.First())
                               button.PerformClick()
                           End Sub
        t.Start()
        Return t
    End Function

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
