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

    ''' <summary>Shows the form and lets its Load and Shown handlers run.</summary>
    Public Sub ShowAndSettle(ByVal frm As Form)
        frm.Show()
        For i = 1 To 20
            Application.DoEvents()
        Next
    End Sub
End Module
