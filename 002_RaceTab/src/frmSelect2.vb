' A selection dialog that binds a DataTable to a combo box, can preselect a value and exposes the
' current selection. Clicking the back tile sets OK, raises OKClicked and closes the form. While
' HideDoNotClose is True, closing only hides the form so it can be shown again, and ReallyClose
' clears that flag so the close goes through.
Namespace RaceTab
Public Class frmSelect2
    Public Event OKClicked(ByVal sender As frmSelect2)
    Public HideDoNotClose As Boolean = False
    Public OK As Boolean = False
    Public ReadOnly Property Value() As Object
        Get
            Return cboSelect.SelectedValue
        End Get
    End Property
    Public Property SelectedIndex As Integer
        Get
            Return cboSelect.SelectedIndex
        End Get
        Set(value As Integer)
            cboSelect.SelectedIndex = value
        End Set
    End Property
    Public Property SelectedValue As Object
        Get
            Return cboSelect.SelectedValue
        End Get
        Set(value As Object)
            cboSelect.SelectedValue = value
        End Set
    End Property
    Public Sub New(ByVal Title As String, ByVal Caption As String, ByVal ds As DataTable, Optional ByVal DisplayMember As String = "name", Optional ByVal ValueMember As String = "id", Optional DefaultValue As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Text = Title
        lblTitle.Text = Title
        lblDescription.Text = Caption
        If ds IsNot Nothing Then
            cboSelect.DataSource = ds
            ' Any error from the member names or the default value is ignored, which leaves the
            ' list bound with whatever was already applied.
            Try
                cboSelect.DisplayMember = DisplayMember
                cboSelect.ValueMember = ValueMember
                If DefaultValue.Length > 0 Then
                    cboSelect.SelectedValue = DefaultValue
                End If
            Catch
            End Try
        End If

    End Sub
    Private Sub frmSelect_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If HideDoNotClose = True Then
            Me.Hide()
            ' Cancelling after hiding keeps the form and its selection for reuse.
            e.Cancel = True
        End If
    End Sub
    Public Sub ReallyClose()
        HideDoNotClose = False
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        ' OK is set before the event is raised, so handlers already see it as True.
        OK = True
        RaiseEvent OKClicked(Me)
        Me.Close()
    End Sub

    Private Sub frmSelect2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmSelect2_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Each showing clears OK, so an earlier confirmation does not carry over.
        If Me.Visible Then OK = False
    End Sub
End Class
End Namespace
