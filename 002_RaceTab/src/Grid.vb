Namespace RaceTab
Public Class Grid

    Dim LastCell As DataGridViewCell = Nothing
    ''' <summary>
    ''' Gets how many visible Columns are in the Grid
    ''' </summary>
    Public ReadOnly Property VisibleColumns() As Integer
        Get

            Dim Count As Integer = 0

            ' Counts only visible columns; the column methods use this count as the next display
            ' position.
            For Each Col As DataGridViewColumn In DataGridView.Columns

                If Col.Visible = True Then
                    Count = Count + 1
                End If
            Next
            Return Count

        End Get
    End Property
    ''' <summary>
    ''' Gets or sets the Background color of the DataGrid
    ''' </summary>
    Public Property GridBackgroundColor As Color
        Get
            Return DataGridView.BackgroundColor
        End Get
        Set(ByVal value As Color)
            DataGridView.BackgroundColor = value
            ' GridColor follows the background so the cell lines blend into it.
            DataGridView.GridColor = value
        End Set
    End Property
    Event CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    Event DoubleClickCell(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    Event CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    Event BeforeDeleteRow(ByVal sender As Object, ByVal Row As DataGridViewRow)
    Event SelectedRowChanged(ByVal sender As Object, ByVal Row As DataGridViewRow)
    Event EnterCellEditMode(ByVal sender As Object, ByVal Cell As DataGridViewCell, ByVal control As Control)
    Event LeaveCell(ByVal sender As Object, ByVal Cell As DataGridViewCell)
    Event BeforeCellValueChanged(ByVal sender As Object, ByRef e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
    Event ColumnHeaderClick(ByVal sender As Object, ByVal Col As DataGridViewColumn)
    Event DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
    Event Sorted(ByVal sender As Grid)

    ''' <summary>
    ''' When True, most members do nothing or return Nothing, and most events are not forwarded.
    ''' BeforeCellValueChanged and DataError are forwarded regardless.
    ''' </summary>
    Public Disabled As Boolean = False

    Public Property DataSource As Object
        Get
            Return DataGridView.DataSource
        End Get
        Set(value As Object)

            ' Setting a source first clears all existing columns and rows; see setDataSource.
            setDataSource(value)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets if the Data Grid should display its Row header column
    ''' </summary>
    Public Property ShowRowHeaders As Boolean
        Get
            Return DataGridView.RowHeadersVisible
        End Get
        Set(ByVal value As Boolean)
            DataGridView.RowHeadersVisible = value
        End Set
    End Property
    ''' <summary>
    ''' Gets a list of selected rows.
    ''' </summary>
    Public ReadOnly Property SelectedRows() As DataGridViewSelectedRowCollection
        Get
            Return DataGridView.SelectedRows
        End Get
    End Property
    ''' <summary>
    ''' Gets a list of the selected cells
    ''' </summary>
    Public ReadOnly Property SelectedCells() As DataGridViewSelectedCellCollection
        Get
            Return DataGridView.SelectedCells
        End Get
    End Property
    ''' <summary>
    ''' Gets the current selected row
    ''' </summary>
    Public ReadOnly Property CurrentRow() As DataGridViewRow
        Get
            Return DataGridView.CurrentRow
        End Get
    End Property
    ''' <summary>
    ''' Gets the current selected cell
    ''' </summary>
    Public ReadOnly Property CurrentCell() As DataGridViewCell
        Get

            Return DataGridView.CurrentCell
        End Get
    End Property
    ''' <summary>
    ''' Gets or sets how Selections work with the Data Grid
    ''' </summary>
    Public Property SelectionMode As DataGridViewSelectionMode
        Get
            Return DataGridView.SelectionMode
        End Get
        Set(ByVal value As DataGridViewSelectionMode)

            DataGridView.SelectionMode = value
        End Set
    End Property
    Public Property AllowUserToAddRows As Boolean
        Get
            Return DataGridView.AllowUserToAddRows
        End Get
        Set(ByVal value As Boolean)
            DataGridView.AllowUserToAddRows = value
        End Set
    End Property

    Public Property AllowUserToDeleteRows As Boolean
        Get
            Return DataGridView.AllowUserToDeleteRows
        End Get
        Set(ByVal value As Boolean)
            DataGridView.AllowUserToDeleteRows = value
        End Set
    End Property
    Public Property AllowUserToOrderColumns As Boolean
        Get
            Return DataGridView.AllowUserToOrderColumns
        End Get
        Set(ByVal value As Boolean)
            DataGridView.AllowUserToOrderColumns = value
        End Set
    End Property
    Public Property AllowUserToResizeRows As Boolean
        Get
            Return DataGridView.AllowUserToResizeRows
        End Get
        Set(ByVal value As Boolean)
            DataGridView.AllowUserToResizeRows = value
        End Set
    End Property
    Public Property BorderStyle As BorderStyle
        Get
            Return DataGridView.BorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            DataGridView.BorderStyle = value
        End Set
    End Property
    Public Property AllowUserToResizeColumns As Boolean
        Get
            Return DataGridView.AllowUserToResizeColumns
        End Get
        Set(ByVal value As Boolean)
            DataGridView.AllowUserToResizeColumns = value
        End Set
    End Property
    Public Property MultiSelect As Boolean
        Get
            Return DataGridView.MultiSelect
        End Get
        Set(ByVal value As Boolean)
            DataGridView.MultiSelect = value
        End Set
    End Property
    Public Property ShowColumnHeaders As Boolean
        Get
            Return DataGridView.ColumnHeadersVisible
        End Get
        Set(ByVal value As Boolean)
            DataGridView.ColumnHeadersVisible = value
        End Set
    End Property
    Public Property ColumnHeadersDefaultCellStyle As DataGridViewCellStyle
        Get
            Return DataGridView.ColumnHeadersDefaultCellStyle
        End Get
        Set(ByVal value As DataGridViewCellStyle)
            DataGridView.ColumnHeadersDefaultCellStyle = value
        End Set
    End Property
    Public Property DefaultCellStyle As DataGridViewCellStyle
        Get
            Return DataGridView.DefaultCellStyle
        End Get
        Set(ByVal value As DataGridViewCellStyle)
            DataGridView.DefaultCellStyle = value
        End Set
    End Property
    Private Sub DataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellContentClick
        If Disabled Then Exit Sub
        RaiseEvent CellContentClick(sender, e)
    End Sub
    ''' <summary>
    ''' Get a DataGridViewRow from the list of rows
    ''' </summary>
    Function Rows(ByVal Index As Integer) As DataGridViewRow
        ' An out-of-range index returns Nothing instead of throwing.
        If Disabled Then Return Nothing

        Try

            Return DataGridView.Rows(Index)
        Catch
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Get a DataGridViewColumn from the list of columns
    ''' </summary>
    Function Columns(ByVal Index As Integer) As DataGridViewColumn
        Try
            If Disabled Then Return Nothing
            Return DataGridView.Columns(Index)
        Catch
            Return Nothing
        End Try
    End Function
    Function Columns(ByVal Name As String) As DataGridViewColumn
        Try
            If Disabled Then Return Nothing
            Return DataGridView.Columns(Name)
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Hides all of the columns in the DataGrid
    ''' </summary>
    Public Sub HideAllColumns()
        If Disabled Then Exit Sub
        For I = 0 To DataGridView.ColumnCount - 1

            ' Each column has its own Try, so one failing column does not stop the rest from being
            ' hidden.
            Try
                DataGridView.Columns(I).Visible = False
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Shows all of the columns in the DataGrid
    ''' </summary>
    Public Sub ShowAllColumns()
        If Disabled Then Exit Sub
        Dim I As Integer
        For I = 0 To DataGridView.ColumnCount - 1

            DataGridView.Columns(I).Visible = True
        Next
    End Sub
    ''' <summary>
    ''' Adds a Button column to the DataGrid
    ''' </summary>
    ''' <param name="HeaderText">The text that display's in the grids header for this column</param>
    ''' <param name="ColName">The Internal name of the column</param>
    Public Sub AddButtonColumn(ByVal HeaderText As String, ByVal ColName As String)
        If Disabled Then Return
        Dim Col As New DataGridViewButtonColumn
        Col.HeaderText = HeaderText
        Col.Text = HeaderText
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Col.FlatStyle = FlatStyle.Standard
        Col.CellTemplate.Style.BackColor = Color.Gainsboro
        ' DisplayIndex 0 asks for the leftmost display position when the column is added.
        Col.DisplayIndex = 0
        Col.Name = ColName
        DataGridView.Columns.Add(Col)
    End Sub
    Public Function AddCheckboxColumn(ByVal HeaderText As String, ByVal ColName As String) As DataGridViewCheckBoxColumn
        If Disabled Then Return Nothing
        Dim Col As DataGridViewCheckBoxColumn
        ' Reuses an existing column of that name, which must already be a checkbox column or the
        ' conversion fails.
        If DataGridView.Columns.Contains(ColName) Then
            Col = DataGridView.Columns(ColName)
        Else
            Col = New DataGridViewCheckBoxColumn
            DataGridView.Columns.Add(Col)
        End If
        Col.HeaderText = HeaderText
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Col.FlatStyle = FlatStyle.Standard
        Col.CellTemplate.Style.BackColor = Color.Gainsboro
        Col.Name = ColName
        Col.DataPropertyName = ColName
        Return Col

    End Function
    Public Function AddLinkColumn(ByVal HeaderText As String, ByVal ColName As String) As DataGridViewLinkColumn
        If Disabled Then Return Nothing
        Dim Col As New DataGridViewLinkColumn
        Col.HeaderText = HeaderText
        Col.Text = HeaderText
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Col.DisplayIndex = 0
        Col.Name = ColName
        DataGridView.Columns.Add(Col)
        Return Col
    End Function
    ''' <summary>
    ''' Adds a TextBox column to the datagrid
    ''' </summary>
    ''' <param name="HeaderText">The text that display's in the grids header for this column</param>
    ''' <param name="ColName">The Internal name of the column</param>
    Public Function AddTextColumn(ByVal HeaderText As String, ByVal ColName As String) As DataGridViewTextBoxColumn
        If Disabled Then Return Nothing
        Dim Col As DataGridViewTextBoxColumn
        ' Reuses an existing column of that name, which must already be a text box column or the
        ' conversion fails.
        If DataGridView.Columns.Contains(ColName) Then
            Col = DataGridView.Columns(ColName)
        Else
            Col = New DataGridViewTextBoxColumn
            DataGridView.Columns.Add(Col)
        End If
        Col.HeaderText = HeaderText
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Col.Name = ColName
        Col.DataPropertyName = ColName
        Return Col

    End Function

    ''' <summary>
    ''' Adds a DropDown (Combobox) column to the datagrid
    ''' </summary>
    ''' <param name="HeaderText">The text that display's in the grids header for this column</param>
    ''' <param name="ColName">The Internal name of the column</param>
    ''' <param name="Source">The contents of the dropdown menu (DataTable)</param>
    ''' <param name="ValueMember">The If an Item is Selected and that item should be represented by a value (such as an ID) that member should be selected here</param>
    ''' <param name="DisplayMember">What name to display on the dropdown, such as name (First item in the menu)</param>
    Public Function AddComboBoxColumn(ByVal HeaderText As String, ByVal ColName As String, ByVal Source As DataTable, ByVal ValueMember As String, ByVal DisplayMember As String, Optional ByVal InsertIndex As Integer = 0) As DataGridViewComboBoxColumn
        If Disabled Then Return Nothing
        Dim Col As New DataGridViewComboBoxColumn
        Col.HeaderText = HeaderText
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        ' With 0, the column is inserted first in the collection but displayed after the columns
        ' visible before the insert: with 3 visible it gets DisplayIndex 3. Any other value sets
        ' both the collection and the display position.
        If InsertIndex = 0 Then
            Col.DisplayIndex = VisibleColumns
        Else
            Col.DisplayIndex = InsertIndex
        End If

        Col.Name = ColName
        Col.DataPropertyName = ColName
        ' Cell values that have no matching ValueMember in Source raise DataError, which is passed
        ' on through the DataError event.
        Col.DataSource = Source
        Col.DisplayMember = DisplayMember
        Col.ValueMember = ValueMember
        Col.FlatStyle = FlatStyle.Flat
        AddHandler DataGridView.DataError, AddressOf HandleDataError

        DataGridView.Columns.Insert(InsertIndex, Col)
        DataGridView.PerformLayout()
        Return Col
    End Function
    Private Sub HandleDataError(sender As Object, e As DataGridViewDataErrorEventArgs)

    End Sub
    ''' <summary>
    ''' Adds an image column to the datagrid
    ''' </summary>
    ''' <param name="Img">The image to be displayed</param>
    ''' <param name="ColName">The Internal name of the column</param>
    Public Sub AddImageColumn(ByVal Img As System.Drawing.Image, ByVal ColName As String)
        If Disabled Then Return
        Dim Col As New DataGridViewImageColumn
        Col.Image = Img
        Col.HeaderText = ""
        Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Col.DisplayIndex = 0
        Col.Name = ColName
        DataGridView.Columns.Add(Col)

    End Sub

    ''' <summary>
    ''' Adds a generic column to the DataGrid
    ''' </summary>
    ''' <param name="ColName">Internal name of the column</param>
    ''' <param name="HeaderText">Text that apears in the header for this column</param>
    ''' <param name="order">The display Order of the column (Left to Right), use 0 for next open position</param>
    ''' <param name="fillweight">The percentage of the width this column should be (0-100)</param>
    ''' <param name="minwidth">Minimum width in pixels</param>
    Public Sub AddColumn(ByVal ColName As String, ByVal HeaderText As String, ByVal order As Integer, ByVal fillweight As Integer, ByVal minwidth As Integer, Optional ByVal NoEdit As Boolean = True)
        If Disabled Then Return
        ' Reuses an existing column of that name instead of adding a duplicate. DataPropertyName
        ' then ties it to the data field of the same name.
        If Not ColumnExists(ColName) Then DataGridView.Columns.Add(ColName, HeaderText)
        Columns(ColName).DataPropertyName = ColName
        Columns(ColName).Visible = True
        Try
            ' With order 0 the column goes to the position equal to the visible count. This column
            ' is already visible, so it counts itself: with 4 columns of which 3 are visible,
            ' DisplayIndex becomes 3, the last slot. An index past the last column throws and is
            ' ignored here.
            If order = 0 Then
                Columns(ColName).DisplayIndex = VisibleColumns
            Else
                Columns(ColName).DisplayIndex = order
            End If

        Catch ex As Exception
        End Try
        ' Fill weights are relative, not percentages: two columns weighted 50 and 150 take a
        ' quarter and three quarters of the filled width. A weight of 0 or less is rejected by
        ' DataGridView and throws to the caller, since this line is outside the Try.
        Columns(ColName).FillWeight = fillweight
        ' DataGridView rejects a MinimumWidth below 2, so smaller values leave the current minimum
        ' unchanged.
        If minwidth >= 2 Then Columns(ColName).MinimumWidth = minwidth
        Columns(ColName).ReadOnly = NoEdit
        DataGridView.PerformLayout()
    End Sub

    Public Sub RemoveColumn(ByVal name As String)
        If Disabled Then Exit Sub
        ' An unknown name throws to the caller, unlike Columns, which returns Nothing.
        DataGridView.Columns.Remove(name)

    End Sub

    ''' <summary>
    ''' Shows a previously hidden column
    ''' </summary>
    ''' <param name="name">The name of the column</param>
    ''' <param name="header">The text to appear on the column's header</param>
    ''' <param name="order">The Order (0 for next open Order#) that the column should be displayed in</param>
    ''' <param name="fillweight">The percentage of width for the column (1-100)</param>
    ''' <param name="minwidth">The Minimum width of the column</param>
    Public Sub ShowColumn(ByVal name As String, ByVal header As String, ByVal order As Integer, ByVal fillweight As Integer, ByVal minwidth As Integer, Optional ByVal NoEdit As Boolean = True)
        If Disabled Then Exit Sub
        ' Only acts on a bound grid. An unknown name makes Columns return Nothing, and the
        ' exception is swallowed. A failure part way through keeps the settings already applied:
        ' if DisplayIndex throws, the header and visibility have changed but FillWeight has not.
        If DataSource Is Nothing Then Exit Sub

        Try
            Columns(name).HeaderText = header
            Columns(name).Visible = True
            If order = 0 Then
                Columns(name).DisplayIndex = VisibleColumns
            Else
                Columns(name).DisplayIndex = order
            End If

            Columns(name).FillWeight = fillweight
            If minwidth >= 2 Then Columns(name).MinimumWidth = minwidth

            Columns(name).ReadOnly = NoEdit
        Catch
        End Try
        DataGridView.PerformLayout()
    End Sub

    Private Sub DataGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellContentDoubleClick
        If Disabled Then Exit Sub
        ' A double-click on cell content also raises CellDoubleClick (Mono raises only that one),
        ' which raises DoubleClickCell once for it, so nothing is raised here.
    End Sub

    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick
        If Disabled Then Exit Sub
        RaiseEvent DoubleClickCell(sender, e)
    End Sub

    Private Sub DataGridView_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellLeave
        If Disabled Then Exit Sub
        ' Sends the inner grid as sender and its current cell, not the event args.
        RaiseEvent LeaveCell(DataGridView, DataGridView.CurrentCell)
    End Sub

    Private Sub DataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView.CellValidating
        ' The handler can set e.Cancel to reject the edit. The args object is shared with the
        ' grid, so the change reaches it.
        RaiseEvent BeforeCellValueChanged(sender, e)
    End Sub

    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged
        If Disabled Then Exit Sub
        RaiseEvent CellValueChanged(sender, e)
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView.ColumnHeaderMouseClick
        If Disabled Then Exit Sub
        RaiseEvent ColumnHeaderClick(sender, DataGridView.Columns(e.ColumnIndex))

    End Sub

    Private Sub DataGridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.CurrentCellChanged
        If Disabled Then Exit Sub
        ' SelectedRowChanged is raised when either the previous or the new current cell is
        ' Nothing, such as the first selection or after the grid is cleared. Otherwise it is
        ' raised only when the row index differs, so moving between columns on the same row raises
        ' nothing.
        If LastCell IsNot Nothing And DataGridView.CurrentCell IsNot Nothing Then
            If DataGridView.CurrentCell.RowIndex <> LastCell.RowIndex Then
                RaiseEvent SelectedRowChanged(Me, CurrentRow)
            End If
        Else
            RaiseEvent SelectedRowChanged(Me, CurrentRow)

        End If
        ' Remembers the cell so the next change can be compared by row index.
        LastCell = DataGridView.CurrentCell
    End Sub

    Private Sub DataGridView_EditModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.EditModeChanged


    End Sub

    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView.EditingControlShowing
        If Disabled Then Exit Sub
        RaiseEvent EnterCellEditMode(Me, DataGridView.CurrentCell, e.Control)
    End Sub

    Private Sub DataGridView_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.Sorted
        If Disabled Then Exit Sub
        RaiseEvent Sorted(Me)
    End Sub

    Private Sub DataGridView_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles DataGridView.UserDeletingRow
        If Disabled Then Exit Sub
        ' Handlers get only the row, not the cancel args, so they cannot stop the deletion. Users
        ' can only delete rows once AllowUserToDeleteRows is set, because the designer turns it
        ' off.
        RaiseEvent BeforeDeleteRow(Me, e.Row)

    End Sub

    ''' <summary>
    ''' Checks if a given column exists
    ''' </summary>
    ''' <param name="Name">The Internal Name of the Column to search for</param>
    Function ColumnExists(ByVal Name As String)
        Try
            ' Columns swallows lookup errors and returns Nothing, and it always returns Nothing
            ' while Disabled. That makes this always False while Disabled.
            If Columns(Name) Is Nothing Then Return False
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gets the Row and Cell of the data grid and returns it 'as a string'
    ''' </summary>
    ''' <param name="Row">The row Index</param>
    ''' <param name="Cell">The cell Index</param>
    Function GetValue(ByVal Row As Integer, ByVal Cell As Integer, Optional ByVal DefaultValue As String = "") As String
        ' While Disabled this returns Nothing rather than DefaultValue, unlike every other failure
        ' path.
        If Disabled Then Return Nothing
        Try
            ' Any exception while reading or converting the value, including an out-of-range row
            ' or cell index, returns DefaultValue. A Nothing value also returns DefaultValue.
            Dim V As String = DataGridView.Rows.Item(Row).Cells(Cell).Value
            If V Is DBNull.Value Then Return DefaultValue
            If V Is Nothing Then Return DefaultValue
            Return V
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    ''' <summary>
    ''' Not gated by Disabled, so it reads values even while Disabled is set.
    ''' </summary>
    Function GetValueByName(ByVal Row As Integer, ByVal Cell As String, Optional ByVal DefaultValue As String = "") As String


        Try
            Dim V As String = DataGridView.Rows.Item(Row).Cells(Cell).Value
            If V Is DBNull.Value Then Return DefaultValue
            If V Is Nothing Then Return DefaultValue
            Return V
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function
    ''' <summary>
    ''' Sets the datasource of the Data Grid
    ''' </summary>
    Sub setDataSource(ByVal Table)

        ' The old source is let go first, so the rows and columns it made can be cleared (Mono
        ' otherwise keeps a current cell in rows that are gone and fails on the next column insert).
        ' Manually added columns must be added or shown again after each new DataSource.
        Try
            DataGridView.DataSource = Nothing
            DataGridView.Rows.Clear()
            DataGridView.Columns.Clear()

        Catch

        End Try
        Try
            ' Binding errors are swallowed, and the grid keeps whatever state it reached. This
            ' method is not gated by Disabled.
            DataGridView.DataSource = Table
        Catch

        End Try


    End Sub

    Private Sub DataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView.DataError
        RaiseEvent DataError(sender, e)
    End Sub

End Class

''' <summary>
''' The grid inside Grid, and used on its own where a screen edits rows straight in a grid. It
''' mends what Mono's grid does otherwise than Windows.
''' </summary>
Friend Class GridView
    Inherits DataGridView

    ''' <summary>
    ''' The cell whose edit began last, and the formatted value it had then.
    ''' </summary>
    Dim EditStart As DataGridViewCell = Nothing
    Dim EditStartValue As Object = Nothing

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        If DataSource IsNot BoundSource OrElse Not Columns(e.ColumnIndex).Visible OrElse Rows(e.RowIndex).IsNewRow AndAlso AddDataRow(e.ColumnIndex) Then
            e.Cancel = True
            Exit Sub
        End If
        EditStart = Rows(e.RowIndex).Cells(e.ColumnIndex)
        EditStartValue = EditStart.FormattedValue
        MyBase.OnCellBeginEdit(e)
    End Sub

    ''' <summary>
    ''' Mono commits the cell being edited whenever it is left or the data source is swapped, and
    ''' raises CellValueChanged even when nothing was typed; such a commit is not passed on.
    ''' </summary>
    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        If Validated IsNot Nothing AndAlso Committing Then
            Dim Value = Validated
            Validated = Nothing
            CurrentCell.Value = Value
            Exit Sub
        End If
        If IsCurrentCellInEditMode AndAlso EditStart Is CurrentCell AndAlso EditStart.RowIndex = e.RowIndex AndAlso EditStart.ColumnIndex = e.ColumnIndex AndAlso Equals(EditStart.FormattedValue, EditStartValue) Then Exit Sub
        MyBase.OnCellValueChanged(e)
    End Sub

    ''' <summary>
    ''' Mono reads the typed text before it raises CellValidating and commits that, so the text a
    ''' handler leaves in the editing control there (the Athletes tab makes a typed gender M or F and
    ''' an age whole) was lost. As on Windows, the cell takes the text the control holds after
    ''' CellValidating: its value is noted here and set in place of Mono's (OnCellValueChanged).
    ''' </summary>
    Dim Validated As Object = Nothing

    Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
        MyBase.OnCellValidating(e)
        Validated = Nothing
        If Not OnMono OrElse e.Cancel OrElse Not TypeOf EditingControl Is TextBox Then Exit Sub
        Dim Value = CurrentCell.ParseFormattedValue(EditingControl.Text, CurrentCell.InheritedStyle, Nothing, Nothing)
        If Not Equals(Value, e.FormattedValue) Then Validated = Value
    End Sub

    ''' <summary>
    ''' Mono makes the first row of a newly bound grid current before it selects that row, and the
    ''' handlers of RowEnter and CurrentCellChanged read the selection; the row is selected first,
    ''' as on Windows.
    ''' </summary>
    Protected Overrides Sub OnRowEnter(ByVal e As DataGridViewCellEventArgs)
        If SelectionMode = DataGridViewSelectionMode.FullRowSelect AndAlso SelectedRows.Count = 0 Then Rows(e.RowIndex).Selected = True
        MyBase.OnRowEnter(e)
    End Sub

    ''' <summary>
    ''' When the new-row line of a bound grid becomes current, Mono swaps that line for a pending
    ''' data row while it is still the current row: two rows are added, and a later new row is
    ''' left without a data row, so what is typed there is never committed. Nothing is added then;
    ''' as on Windows, the line gets its data row once an edit begins in it (AddDataRow), so the
    ''' line that Enter goes on to stays the new-row line and no blank row is left in the table.
    ''' Mono also moves the current cell to the last data row on the way (the list's position
    ''' cannot pass it), so it is put back on the line.
    ''' </summary>
    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If BoundView() Is Nothing Then
            MyBase.OnUserAddedRow(e)
        ElseIf CurrentCell.RowIndex <> NewRowIndex Then
            CurrentCell = Rows(NewRowIndex).Cells(CurrentCell.ColumnIndex)
        End If
    End Sub

    Private Function BoundView() As DataView
        If DataSource Is Nothing OrElse IsCurrentCellDirty Then Return Nothing
        Return TryCast(CType(BindingContext(DataSource, DataMember), CurrencyManager).List, DataView)
    End Function

    ''' <summary>
    ''' Adds a plain row to the table of a bound grid and makes its cell in the given column the
    ''' current cell, where the edit goes on, with the new-row line kept below it. A sorted view
    ''' would move the row away from the line being typed in, and a filtered one would hide it
    ''' (Mono then commits the edit into whichever row took its place), so the view is shown whole
    ''' and unsorted first, with no edit begun between its changes (Mono's grid loses rows when a
    ''' change comes while a cell is in edit).
    ''' </summary>
    Private Function AddDataRow(ByVal ColumnIndex As Integer) As Boolean
        Dim View As DataView = BoundView()
        If View Is Nothing Then Return False
        Dim Mode As DataGridViewEditMode = EditMode
        EditMode = DataGridViewEditMode.EditProgrammatically
        If View.Sort <> "" Then View.Sort = ""
        If View.RowFilter <> "" Then View.RowFilter = ""
        EditMode = Mode
        If SortedColumn IsNot Nothing Then SortedColumn.HeaderCell.SortGlyphDirection = SortOrder.None
        Dim Row As DataRow = View.Table.NewRow()
        View.Table.Rows.Add(Row)
        For i = 0 To View.Count - 1
            If View(i).Row Is Row Then
                CurrentCell = Rows(i).Cells(ColumnIndex)
                BeginEdit(True)
                Exit For
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Mono begins an edit (EditOnEnter) in the first cell whenever a grid is bound, though the grid
    ''' does not have the focus (Windows does not). That cell is the id column, which the screens
    ''' hide next, and its new text box, made over a grid that another window covers (the Events
    ''' grid behind the Field Series), could wait forever to be drawn. No edit begins until the
    ''' binding is over, when the source is noted here, and none in a hidden cell (OnCellBeginEdit).
    ''' </summary>
    Dim BoundSource As Object = Nothing

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        BoundSource = DataSource
        MyBase.OnDataSourceChanged(e)
    End Sub

    ''' <summary>
    ''' Mono's combo cells map no value to its item: they showed the stored id, opened on the first
    ''' item and committed the chosen item's name, which a number column refuses (a DataError). A
    ''' combo cell shows its item's name (blank where no item has the value), opens on it, and
    ''' stores the chosen item's value.
    ''' </summary>
    Private Function ItemColumn(ByVal ColumnIndex As Integer) As DataGridViewComboBoxColumn
        If ColumnIndex < 0 Then Return Nothing
        Dim Col = TryCast(Columns(ColumnIndex), DataGridViewComboBoxColumn)
        If Col Is Nothing OrElse Not TypeOf Col.DataSource Is DataTable OrElse Col.ValueMember = "" Then Return Nothing
        Return Col
    End Function

    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        Dim Col = ItemColumn(e.ColumnIndex)
        If Col IsNot Nothing AndAlso e.RowIndex >= 0 Then
            Dim Item = CType(Col.DataSource, DataTable).Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r(Col.ValueMember).ToString() = Convert.ToString(e.Value))
            e.Value = If(Item Is Nothing, "", Item(Col.DisplayMember))
            e.FormattingApplied = True
        End If
        MyBase.OnCellFormatting(e)
    End Sub

    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
        If ItemColumn(CurrentCell.ColumnIndex) IsNot Nothing Then CType(e.Control, ComboBox).SelectedIndex = CType(e.Control, ComboBox).FindStringExact(CStr(CurrentCell.FormattedValue))
        MyBase.OnEditingControlShowing(e)
    End Sub

    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        If (e.Context And DataGridViewDataErrorContexts.Commit) = 0 OrElse Not CommitChoice() Then MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
    End Sub

    ''' <summary>
    ''' Stores the item chosen in a combo cell being edited and ends the edit. A click that leaves
    ''' the cell does this first, as Mono's failed commit would also lose the click.
    ''' </summary>
    Private Function CommitChoice() As Boolean
        Dim Choice = TryCast(EditingControl, ComboBox)
        If Choice Is Nothing OrElse ItemColumn(CurrentCell.ColumnIndex) Is Nothing Then Return False
        If Choice.SelectedIndex >= 0 Then CurrentCell.Value = Choice.SelectedValue
        CancelEdit()
        Return True
    End Function

    ''' <summary>
    ''' Mono cannot commit an empty cell of a number column, such as a bib in the row added above
    ''' (it does not take the empty text for a null value), so every click or key that would leave
    ''' it is refused and the edit stays there. The edit of an empty cell with nothing typed in it
    ''' is cancelled first instead, and the grid takes back the focus that Mono's CancelEdit leaves
    ''' nowhere (keys typed on the new-row line that Tab or Down goes on to were lost).
    ''' </summary>
    Private Sub CancelUntypedEdit()
        If IsCurrentCellInEditMode AndAlso Not CurrentRow.IsNewRow AndAlso CurrentCell.Value Is DBNull.Value AndAlso Equals(CurrentCell.EditedFormattedValue, "") Then CancelEdit() : Focus()
    End Sub

    ''' <summary>
    ''' Mono gives the focus to a clicked grid before the mouse-down, but a grid left in edit ends
    ''' it then, and the removal of its editing control gives the focus back to that grid: the
    ''' click ran in a grid without the focus, and the keys typed next were lost. As on Windows, a
    ''' grid takes the focus before it handles the click.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If Not ContainsFocus Then Focus()
        CommitChoice()
        CancelUntypedEdit()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        CancelUntypedEdit()
        If TabToNextRow(e.KeyData) Then Return True
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    ''' <summary>
    ''' Under Mono, Tab from the last shown column of a grid with hidden columns kept the grid on
    ''' the same row, where the next name typed replaced the row's name. As on Windows, Tab there
    ''' goes to the first shown cell of the next row, with a list cell's choice stored first.
    ''' </summary>
    Private Function TabToNextRow(ByVal KeyData As Keys) As Boolean
        If KeyData <> Keys.Tab OrElse CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= Rows.Count - 1 Then Return False
        Dim Shown = Columns.Cast(Of DataGridViewColumn).Where(Function(Col) Col.Visible).OrderBy(Function(Col) Col.DisplayIndex).ToList
        If Shown.Last.Index <> CurrentCell.ColumnIndex Then Return False
        CommitChoice()
        CurrentCell = Rows(CurrentCell.RowIndex + 1).Cells(Shown.First.Index)
        Return True
    End Function

    ''' <summary>
    ''' Mono's Rows.Remove (and RemoveAt, which calls it) takes only the grid row out of a bound
    ''' grid and leaves its item in the list, so each row below then shows the item above it. As on
    ''' Windows, the row's item is deleted instead (DeleteItem).
    ''' </summary>
    Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
        Return New BoundRows(Me)
    End Function

    Private Class BoundRows
        Inherits DataGridViewRowCollection

        Public Sub New(ByVal Grid As GridView)
            MyBase.New(Grid)
        End Sub

        Public Overrides Sub Remove(ByVal Row As DataGridViewRow)
            Dim Item As DataRowView = TryCast(Row.DataBoundItem, DataRowView)
            If Item Is Nothing Then MyBase.Remove(Row) Else CType(DataGridView, GridView).DeleteItem(Item)
        End Sub
    End Class

    ''' <summary>
    ''' Set while Mono commits the cell being edited (it raises CellValidated only there, just
    ''' before the value is set and CellValueChanged raised).
    ''' </summary>
    Dim Committing As Boolean = False

    ''' <summary>
    ''' Deletes a row's item, with the current cell taken off the row first and its edit dropped,
    ''' or Mono moves it (in edit) onto the row below while the rows are still off by one. From a
    ''' handler of the commit, the delete waits until the commit is over, because Mono's EndEdit
    ''' goes on with the cell of the row. As on Windows, the row then in its place (or the last
    ''' one) becomes current, so screens that follow the current row (the Athletes tab's Events
    ''' Entered) no longer show the deleted item.
    ''' </summary>
    Private Sub DeleteItem(ByVal Item As DataRowView)
        If Committing Then
            Committing = False
            BeginInvoke(New Action(Of DataRowView)(AddressOf DeleteItem), Item)
            Exit Sub
        End If
        CancelEdit()
        Dim Cell As Point = CurrentCellAddress
        CurrentCell = Nothing
        Item.Delete()
        If Cell.Y >= 0 AndAlso Item.DataView.Count > 0 Then CurrentCell = Rows(Math.Min(Cell.Y, Item.DataView.Count - 1)).Cells(Cell.X)
    End Sub

    Protected Overrides Sub OnCellValidated(ByVal e As DataGridViewCellEventArgs)
        Committing = True
        MyBase.OnCellValidated(e)
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        Committing = False
        MyBase.OnCellEndEdit(e)
    End Sub

    Shared ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    ''' <summary>
    ''' Mono fills the width with the Fill columns only when a column is added or removed or the
    ''' grid is laid out, not when one is shown, hidden or weighted, so the Grid lays the grid out
    ''' once it has set its columns up (set up again on a shown screen, they kept the widths they
    ''' had while all of the table's columns were shown). Hidden columns go last first: Mono counts
    ''' their widths when it scrolls a shown cell after them into view, and the grid scrolled its
    ''' first columns out of sight. Mono takes an index past the last column; one in range ties
    ''' with the column there, which may then stay after it. Windows refuses such an index, and
    ''' needs none of this.
    ''' </summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        If OnMono Then
            For Each Col As DataGridViewColumn In Columns
                If Not Col.Visible Then Col.DisplayIndex = Columns.Count
            Next
        End If
        MyBase.OnLayout(e)
    End Sub
End Class
End Namespace
